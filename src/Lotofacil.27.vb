' Computes and shows two statistics for lottery draws on a Windows form: "duplas", the number of
' neighbouring drawn numbers that differ by one, and "sequências", the number of separate runs of
' such numbers. Every counting loop compares each Colonna entry with the next one, so it assumes
' the numbers are sorted ascending. Results go into labels named "Lduplas"+index and "Lseq"+index
' on two panels. DisegnaConsecutivosSequencias creates the Lseq labels and the arrow picture.
' Duplas.Duplas and Sequencias.Sequencias hold the user's selection for each count (0 means off);
' the click handler toggles them and the filter functions read them.
Partial Public Class Lotofacil
    Inherits Form

    ''' <summary>
    ''' Fills the duplas panel from Sorteios. It counts the adjacent pairs in each accepted draw,
    ''' tallies how many draws had each count, marks the latest draw's count with red text and the
    ''' arrow, and installs the hover text. Nothing happens when Sorteios is Nothing.
    ''' </summary>
    Public Sub AssegnaValoriDuplas()

        If Not IsNothing(Sorteios) Then
            FormAguardar.Show()
            ' DoEvents lets the wait form paint before the loops below hold the UI thread.
            Application.DoEvents()

            ' Text and colour are reset first so that a label marked red by an earlier load does
            ' not stay marked.
            For T As Byte = 0 To Duplas.Duplas.Length - 1
                Dim LT As New Label
                LT = PanelConsecDuplas.Controls.Item("Lduplas" & T)
                LT.Text = ""
                LT.ForeColor = Color.Black

            Next
            Dim Intro As String = "Duplas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            '----------------------------------------------------------------------------------------------------------------
            Dim strRisultato As String = ""
            '----------------------------------------------------------------------------
            Dim TotDuplas(Duplas.Duplas.Length - 1) As Integer
            Dim GruppoDupla As Byte
            For n As Integer = 0 To Sorteios.Length - 1
                ' Only draws accepted by AssegnaNumeroSorteioBenete are tallied and listed.
                If AssegnaNumeroSorteioBenete(Sorteios(n).Numero) = True Then
                    GruppoDupla = 0
                    For x As Byte = 0 To Sorteios(n).Colonna.Length - 2
                        ' Pair count example: Colonna 1,2,3,5,7 matches 1→2 and 2→3, so
                        ' GruppoDupla becomes 2. A run of three numbers therefore counts as two
                        ' duplas.
                        If Sorteios(n).Colonna(x) + 1 = Sorteios(n).Colonna(x + 1) Then
                            GruppoDupla += 1
                        End If
                    Next
                    ' The pair count is used directly as an index, so TotDuplas (sized from
                    ' Duplas.Duplas) needs a slot for every possible count, up to Colonna.Length -
                    ' 1.
                    TotDuplas(GruppoDupla) += 1
                    ' Only the last UltimosConc draws are listed. For example, with 2000 draws and
                    ' UltimosConc 10, indices 1990 to 1999 qualify.
                    If n + UltimosConc >= Sorteios.Length Then
                        strRisultato += Format(Sorteios(n).Numero, "").PadLeft(4, " ") & " -   " & GruppoDupla & "|"
                    End If

                End If
            Next
            '--------------------------------------------------------------------------------------------
            Dim Stringa() As String = New String() {"|"}
            Dim strSchedine() As String = strRisultato.Split(Stringa, System.StringSplitOptions.RemoveEmptyEntries)
            ' The pieces are walked backwards so the newest draw comes first in the listing.
            For n = strSchedine.Length - 1 To 0 Step -1
                Intro += strSchedine(n) & vbCrLf
            Next

            Dim FR As New PictureBox
            FR = PanelConsecDuplas.Controls.Item("FrecciaDuplas")
            FR.AccessibleDescription = "Duplas"
            FR.Visible = True
            Dim L As New Label
            ' After the loop, GruppoDupla still holds the count of the last accepted draw, so the
            ' arrow and the red text point at the most recent result.
            L = PanelConsecDuplas.Controls.Item("Lduplas" & GruppoDupla)

            L.ForeColor = Color.Red
            FR.Location = New Point(L.Location.X, FR.Location.Y)

            For T As Byte = 0 To TotDuplas.Length - 1
                Dim LB As New Label
                LB = PanelConsecDuplas.Controls.Item("Lduplas" & Format(T, ""))
                ' Labels above index 14 are left blank instead of showing a tally.
                If T > 14 Then
                    LB.Text = ""
                Else
                    LB.Text = TotDuplas(T)
                End If

                ' ScriveToolTipTextDuplas reads LB.Text, so it has to run after the tally has been
                ' written just above.
                LB.AccessibleDescription = ScriveToolTipTextDuplas(T)
                ' Removing the handlers before adding them keeps a single subscription per label
                ' when the panel is refilled, because RemoveHandler on a handler that is not
                ' attached does nothing.
                RemoveHandler LB.MouseEnter, AddressOf MouseSopraLabelDuplas_MouseEnter
                RemoveHandler LB.MouseLeave, AddressOf MouseEsceDaLabelDuplas_MouseLeave
                AddHandler LB.MouseEnter, AddressOf MouseSopraLabelDuplas_MouseEnter
                AddHandler LB.MouseLeave, AddressOf MouseEsceDaLabelDuplas_MouseLeave
            Next

            LLexemploDuplas.Enabled = True
            ' Marks the duplas statistics as loaded.
            Duplas.EstatisticaBaixada = True
            FormAguardar.Dispose()

        End If


    End Sub


    ''' <summary>
    ''' Builds an export string "Duplas@number*count|number*count|" over every draw of the active
    ''' set, without the AssegnaNumeroSorteioBenete filter. For example, draw 100 with two pairs and
    ''' draw 101 with none give "Duplas@100*2|101*0|".
    ''' </summary>
    Public Function CreaBoxEstatisticaDuplas() As String

        Dim NameBox As String = "Duplas"
        Dim ValoreBox As String = ""
        Dim bySorteios() As TipoSorteios
        ' The Jalrania draws are used instead of Sorteios while EstatisticaJalraniaAttiva is set.
        If EstatisticaJalraniaAttiva = True Then
            bySorteios = SorteiosJalrania
        Else
            bySorteios = Sorteios
        End If

        Dim Dupla As Byte

        For n As Integer = 0 To bySorteios.Length - 1
            Dupla = 0

            For x As Byte = 0 To bySorteios(n).Colonna.Length - 2
                If bySorteios(n).Colonna(x) + 1 = bySorteios(n).Colonna(x + 1) Then
                    Dupla += 1
                End If
            Next

            ValoreBox += "" & Format(bySorteios(n).Numero, "") & "*" & Format(Dupla, "") & "|"
        Next
        Return NameBox & "@" & ValoreBox

    End Function
    ''' <summary>
    ''' Same flow as AssegnaValoriDuplas but over SorteiosJalrania. It shows no wait form, puts the
    ''' listing built in Intro into the arrow's AccessibleDescription, and leaves
    ''' Duplas.EstatisticaBaixada untouched.
    ''' </summary>
    Public Sub AssegnaValoriDuplas_Jalrania()
        If Not IsNothing(SorteiosJalrania) Then
            For T As Byte = 0 To Duplas.Duplas.Length - 1
                Dim LT As New Label
                LT = PanelConsecDuplas.Controls.Item("Lduplas" & T)
                LT.Text = ""
                LT.ForeColor = Color.Black

            Next
            Dim Intro As String = "Duplas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            '----------------------------------------------------------------------------------------------------------------
            Dim strRisultato As String = ""
            '----------------------------------------------------------------------------
            Dim TotDuplas(Duplas.Duplas.Length - 1) As Integer
            Dim GruppoDupla As Byte
            For n As Integer = 0 To SorteiosJalrania.Length - 1
                If AssegnaNumeroSorteioBenete(SorteiosJalrania(n).Numero) = True Then
                    GruppoDupla = 0
                    For x As Byte = 0 To SorteiosJalrania(n).Colonna.Length - 2
                        If SorteiosJalrania(n).Colonna(x) + 1 = SorteiosJalrania(n).Colonna(x + 1) Then
                            GruppoDupla += 1
                        End If
                    Next
                    TotDuplas(GruppoDupla) += 1
                    If n + UltimosConc >= SorteiosJalrania.Length Then
                        strRisultato += Format(SorteiosJalrania(n).Numero, "").PadLeft(4, " ") & " -   " & GruppoDupla & "|"
                    End If
                End If
            Next
            '--------------------------------------------------------------------------------------------
            Dim Stringa() As String = New String() {"|"}
            Dim strSchedine() As String = strRisultato.Split(Stringa, System.StringSplitOptions.RemoveEmptyEntries)
            For n = strSchedine.Length - 1 To 0 Step -1
                Intro += strSchedine(n) & vbCrLf
            Next

            Dim FR As New PictureBox
            FR = PanelConsecDuplas.Controls.Item("FrecciaDuplas")
            FR.AccessibleDescription = Intro
            FR.Visible = True
            Dim L As New Label
            L = PanelConsecDuplas.Controls.Item("Lduplas" & GruppoDupla)

            L.ForeColor = Color.Red
            FR.Location = New Point(L.Location.X, FR.Location.Y)

            For T As Byte = 0 To TotDuplas.Length - 1
                Dim LB As New Label
                LB = PanelConsecDuplas.Controls.Item("Lduplas" & Format(T, ""))
                If T > 14 Then
                    LB.Text = ""
                Else
                    LB.Text = TotDuplas(T)
                End If

                LB.AccessibleDescription = ScriveToolTipTextDuplas(T)
                RemoveHandler LB.MouseEnter, AddressOf MouseSopraLabelDuplas_MouseEnter
                RemoveHandler LB.MouseLeave, AddressOf MouseEsceDaLabelDuplas_MouseLeave
                AddHandler LB.MouseEnter, AddressOf MouseSopraLabelDuplas_MouseEnter
                AddHandler LB.MouseLeave, AddressOf MouseEsceDaLabelDuplas_MouseLeave
            Next

            LLexemploDuplas.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Clears the shared description label when the pointer leaves any duplas label.
    ''' </summary>
    Public Sub MouseEsceDaLabelDuplas_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneConsecDuplas.Text = ""
    End Sub
    ''' <summary>
    ''' Shows the hovered label's AccessibleDescription in the shared description label. The label
    ''' is looked up again by the index parsed from the sender's AccessibleName, so that name has to
    ''' hold the numeric index. Any exception is passed to InviaEmailErrori instead of propagating.
    ''' </summary>
    Public Sub MouseSopraLabelDuplas_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim T As Byte = Val(sender.AccessibleName)
            Dim L As New Label
            L = PanelConsecDuplas.Controls.Item("Lduplas" & Format(T, ""))


            LabelDescrizioneConsecDuplas.Text = L.AccessibleDescription
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hover sentence for count C from the number already shown on label "Lduplas"+C;
    ''' blank text counts as zero. Example: C 3 with text "12" gives "   Em 12 concursos teve 3
    ''' duplas ".
    ''' </summary>
    Public Function ScriveToolTipTextDuplas(C As Byte) As String
        Dim ToolTipText As String = ""
        Dim L As New Label
        Dim NumeroSequnze As Integer = 0
        L = PanelConsecDuplas.Controls.Item("Lduplas" & Format(C, ""))
        If Trim(L.Text) <> "" Then
            NumeroSequnze = Val(L.Text)
        End If


        Dim Concorso As String
        ' The singular is used only for exactly one draw; zero and larger numbers take the plural.
        If NumeroSequnze = 1 Then
            Concorso = "concurso"
        Else
            Concorso = "concursos"
        End If

        Dim Sequenze As String
        If C = 1 Then
            Sequenze = " dupla "
        Else
            Sequenze = " duplas "
        End If

        If NumeroSequnze = 0 Then
            ToolTipText = "   Em nenhum concurso teve " & C & Sequenze
        Else
            ToolTipText = "   Em " & NumeroSequnze & " " & Concorso & " teve " & C & Sequenze
        End If


        Return ToolTipText
    End Function

    ''' <summary>
    ''' Switches the duplas filter on when at least one count is selected (an entry equal to 1) and
    ''' returns that same state. With nothing selected the filter is off.
    ''' </summary>
    Public Function ControllaDuplas() As Boolean
        Dim Ok As Boolean = False
        Duplas.Ativo = False
        For n As Byte = 0 To Duplas.Duplas.Length - 1
            If Duplas.Duplas(n) = 1 Then
                Duplas.Ativo = True
                Ok = True
                Exit For
            End If

        Next
        Return Ok
    End Function

    ''' <summary>
    ''' Rejects a combination only when the duplas filter is active and the combination's pair count
    ''' is not selected; with the filter off every combination passes. Col must be sorted ascending
    ''' for the neighbour test.
    ''' </summary>
    Public Function ElaboraDuplas(Col() As Byte) As Boolean
        Dim Ok As Boolean = True
        If Duplas.Ativo Then
            Dim GruppoDupla As Byte = 0
            For x As Byte = 0 To Col.Length - 2
                If Col(x) + 1 = Col(x + 1) Then
                    GruppoDupla += 1
                End If
            Next
            If Duplas.Duplas(GruppoDupla) = 0 Then
                Ok = False
            End If
        End If

        Return Ok
    End Function

    Public Sub LDuplas_Click(sender As Object, e As EventArgs)
        ' The sender's AccessibleName has to convert to the count index.
        Dim T As Byte = sender.AccessibleName
        ' While a statistics box is open, a click lists the draws whose exported count equals this
        ' label's index, instead of changing the filter.
        If BoxEstatisticas.Created = True Or BoxEstatisticasSorteios.Created = True Then
            Dim TT As String = Format(T, "")
            Dim Tr As String = ""
            For x As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                ' Estatistica is compared as text, so it has to match the plain formatted index
                ' exactly.
                If BoxEstatisticas.Lista(x).Estatistica = TT Then
                    Tr += BoxEstatisticas.Lista(x).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = Tr
            BoxEstatisticasSorteios.Show()
        Else
            ' Otherwise the click toggles the selection: Bisque means off and Tomato means on, the
            ' same colours that AssegnaSequencias uses.
            If Duplas.Duplas(T) > 0 Then
                Duplas.Duplas(T) = 0
                sender.BackColor = Color.Bisque
            Else
                Duplas.Duplas(T) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        ' Runs in both branches, after any toggle has been made.
        M_ControllaDuplas()

    End Sub

    ''' <summary>
    ''' When the active duplas filter would have rejected this drawn combination, returns a one-line
    ''' explanation giving how many counts are selected and the count that came out. Returns nothing
    ''' when the filter is off or the count is selected.
    ''' </summary>
    Public Function VerificaFiltriDuplas(ColSorteio() As Byte) As String
        Dim Schedina As String = ""
        If Duplas.Ativo Then
            Dim TotDuplas As Byte = 0
            For x As Byte = 0 To ColSorteio.Length - 2
                If ColSorteio(x) + 1 = ColSorteio(x + 1) Then
                    TotDuplas += 1
                End If
            Next
            If Duplas.Duplas(TotDuplas) = 0 Then
                Schedina += "Duplas: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Duplas.Duplas) & " - No sorteio saiu " & TotDuplas & vbCrLf
            End If
        End If
        Return Schedina
    End Function

#Region "Sequencias"


    ''' <summary>
    ''' Opens the duplas example dialog modally.
    ''' </summary>
    Private Sub LLexemploDuplas_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploDuplas.LinkClicked
        ExemploDuplas.ShowDialog()

    End Sub


    ''' <summary>
    ''' Builds the sequências panel: an arrow picture and, for every entry of Sequencias.Sequencias,
    ''' a header label "LseqT"+index above a clickable value label "Lseq"+index. Sizes are in units
    ''' scaled by FW and FH. AssegnaSequencias then colours the current selection.
    ''' </summary>
    Public Sub DisegnaConsecutivosSequencias()

        Dim Dx, DY, Dg, x, y As Integer
        Dx = 50
        DY = 30
        Dg = 4
        x = 1
        y = 1


        ' The controls are rebuilt empty, so the statistics count as not loaded until
        ' AssegnaValoriSequencias runs again.
        Sequencias.EstatisticaBaixada = False
        '----------------------------------------------------
        Dim BoxStatistico As New PictureBox
        BoxStatistico.Name = "FrecciaSeq"
        BoxStatistico.Image = My.Resources.freccia
        BoxStatistico.Size = New Size(Dx * FW, 16 * FH)
        BoxStatistico.SizeMode = PictureBoxSizeMode.CenterImage
        BoxStatistico.BorderStyle = BorderStyle.None
        BoxStatistico.Cursor = Cursors.Hand
        ' The arrow sits below both rows, at y + 2×DY + 3 = 64 units down, and is 16 units tall.
        BoxStatistico.Location = New Point(x * FW, (y + DY + DY + 3) * FH)
        AddHandler BoxStatistico.Click, AddressOf BoxEst_Click
        BoxStatistico.Visible = False
        PanelConsecSequencias.Controls.Add(BoxStatistico)
        '----------------------------------------------------

        For T As Byte = 0 To Sequencias.Sequencias.Length - 1
            Dim LInfo As New Label
            LInfo.Name = "LseqT" & T
            LInfo.Text = T
            LInfo.AutoSize = False

            LInfo.TextAlign = ContentAlignment.MiddleCenter
            LInfo.Size = New Size((Dx) * FW, (DY) * FH)
            LInfo.Location = New Point(x * FW, (y) * FH)
            LInfo.BorderStyle = BorderStyle.None

            PanelConsecSequencias.Controls.Add(LInfo)
            '--------------------------------------------------------------------------
            Dim BoxStatistico2 As New Label
            BoxStatistico2.Name = "Lseq" & T
            ' AccessibleName carries the index that the click and hover handlers read back.
            BoxStatistico2.AccessibleName = T
            BoxStatistico2.AutoSize = False
            BoxStatistico2.TextAlign = ContentAlignment.MiddleCenter
            BoxStatistico2.Size = New Size((Dx) * FW, (DY) * FH)
            BoxStatistico2.Location = New Point(x * FW, (y + DY) * FH)
            BoxStatistico2.BorderStyle = BorderStyle.FixedSingle
            BoxStatistico2.Cursor = Cursors.Hand
            AddHandler BoxStatistico2.Click, AddressOf Lseq_Click
            PanelConsecSequencias.Controls.Add(BoxStatistico2)
            ' Each column advances by width plus gap, 54 units: index 0 is at x 1, index 1 at 55,
            ' index 2 at 109.
            x += Dx + Dg
        Next
        AssegnaSequencias()
    End Sub

    ''' <summary>
    ''' Recolours each value label from the selection array: Bisque when the entry is 0, Tomato
    ''' otherwise.
    ''' </summary>
    Public Sub AssegnaSequencias()

        For T As Byte = 0 To Sequencias.Sequencias.Length - 1
            Dim L As New Label
            L = PanelConsecSequencias.Controls.Item("Lseq" & T)
            If Sequencias.Sequencias(T) = 0 Then
                L.BackColor = Color.Bisque
            Else
                L.BackColor = Color.Tomato
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same flow as AssegnaValoriDuplas, but counts runs of consecutive numbers instead of pairs,
    ''' and fills every tally label with no cut-off above 14.
    ''' </summary>
    Public Sub AssegnaValoriSequencias()
        If Not IsNothing(Sorteios) Then
            FormAguardar.Show()
            Application.DoEvents()

            For T As Byte = 0 To Sequencias.Sequencias.Length - 1
                Dim LT As New Label
                LT = PanelConsecSequencias.Controls.Item("Lseq" & T)
                LT.Text = ""
                LT.ForeColor = Color.Black

            Next
            Dim Intro As String = "Sequências dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            '----------------------------------------------------------------------------------------------------------------
            Dim strRisultato As String = ""
            '----------------------------------------------------------------------------

            Dim TotSequenze(Sequencias.Sequencias.Length - 1) As Integer
            Dim GruppoSeq, Sequenza As Byte
            For n As Integer = 0 To Sorteios.Length - 1
                If AssegnaNumeroSorteioBenete(Sorteios(n).Numero) = True Then
                    GruppoSeq = 0
                    Sequenza = 0
                    For x As Byte = 0 To Sorteios(n).Colonna.Length - 2
                        ' GruppoSeq holds the length in pairs of the current run, and a break
                        ' closes that run into Sequenza. Example: 1,2,3,5,7,8 closes 1-2-3 at 5,
                        ' and 7-8 is still open at the end, so Sequenza is 2.
                        If Sorteios(n).Colonna(x) + 1 = Sorteios(n).Colonna(x + 1) Then
                            GruppoSeq += 1
                        Else
                            If GruppoSeq > 0 Then
                                Sequenza += 1
                                GruppoSeq = 0
                            End If
                        End If
                    Next
                    ' Without this check, a run that reaches the last number would never be
                    ' counted.
                    If GruppoSeq > 0 Then
                        Sequenza += 1
                    End If
                    ' The run count is used directly as an index; with n numbers it can reach at
                    ' most n divided by 2, since each run needs two numbers.
                    TotSequenze(Sequenza) += 1
                    If n + UltimosConc >= Sorteios.Length Then
                        strRisultato += Format(Sorteios(n).Numero, "").PadLeft(4, " ") & " -   " & Sequenza & "|"
                    End If

                End If
            Next
            '--------------------------------------------------------------------------------------------
            Dim Stringa() As String = New String() {"|"}
            Dim strSchedine() As String = strRisultato.Split(Stringa, System.StringSplitOptions.RemoveEmptyEntries)
            For n = strSchedine.Length - 1 To 0 Step -1
                Intro += strSchedine(n) & vbCrLf
            Next

            Dim FR As New PictureBox
            FR = PanelConsecSequencias.Controls.Item("FrecciaSeq")
            FR.AccessibleDescription = "Sequências"
            FR.Visible = True
            Dim L As New Label
            ' Sequenza still holds the last accepted draw's run count, so the arrow and red text
            ' mark the most recent result.
            L = PanelConsecSequencias.Controls.Item("Lseq" & Sequenza)

            L.ForeColor = Color.Red
            FR.Location = New Point(L.Location.X, FR.Location.Y)

            For T As Byte = 0 To TotSequenze.Length - 1
                Dim LB As New Label
                LB = PanelConsecSequencias.Controls.Item("Lseq" & Format(T, ""))
                LB.Text = TotSequenze(T)
                LB.AccessibleDescription = ScriveToolTipTextSeq(T)
                RemoveHandler LB.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                RemoveHandler LB.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
                AddHandler LB.MouseEnter, AddressOf MouseSopraLabelSeq_MouseEnter
                AddHandler LB.MouseLeave, AddressOf MouseEsceDaLabelSeq_MouseLeave
            Next

            LLexemploSequencias.Enabled = True
            Sequencias.EstatisticaBaixada = True
            FormAguardar.Dispose()

        End If
    End Sub
    ''' <summary>
    ''' Builds the export string "Sequências@number*count|..." over every draw of the active set,
    ''' using the same run counting and no AssegnaNumeroSorteioBenete filter.
    ''' </summary>
    Public Function CreaBoxEstatisticaSequencias() As String

        Dim NameBox As String = "Sequências"
        Dim ValoreBox As String = ""
        Dim bySorteios() As TipoSorteios
        If EstatisticaJalraniaAttiva = True Then
            bySorteios = SorteiosJalrania
        Else
            bySorteios = Sorteios
        End If


        Dim GruppoSeq, Sequenza As Byte
        For n As Integer = 0 To bySorteios.Length - 1
            GruppoSeq = 0
            Sequenza = 0

            For x As Byte = 0 To bySorteios(n).Colonna.Length - 2
                If bySorteios(n).Colonna(x) + 1 = bySorteios(n).Colonna(x + 1) Then
                    GruppoSeq += 1
                Else
                    If GruppoSeq > 0 Then
                        Sequenza += 1
                        GruppoSeq = 0
                    End If
                End If
            Next

            ' Counts a run that is still open at the last number, as in AssegnaValoriSequencias.
            If GruppoSeq > 0 Then
                Sequenza += 1
            End If
            ValoreBox += "" & Format(bySorteios(n).Numero, "") & "*" & Format(Sequenza, "") & "|"
        Next
        Return NameBox & "@" & ValoreBox

    End Function

#End Region


End Class
