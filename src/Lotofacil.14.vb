' Implements the positional-repeat filters and the grid that sets and shows them: a column is
' compared slot by slot with another draw, and the number of equal positions is checked against a
' per-count selection array. DisegnaRepeticoesMesmaP1 and DisegnaRepeticoesMesmaP2 build a row of
' clickable labels named "LrepMP1"/"LrepMP2" plus an index and a hidden arrow picture. They then
' call the colouring and value routines, which find those labels again by name, so the names and
' AccessibleName indexes must stay in step. The value routines tally, over the draw history, how
' many positions each draw shares with the previous one, write the tallies into the labels and
' move the arrow under the latest draw's count. Label clicks either toggle RepMesmaP.Rep1.Rep or,
' when the statistics box exists, list the draws having that count.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' For each active FiltroMP entry, counts the positions where the candidate column equals the
    ''' chosen draw's column at the same index, and appends a line when that count is not selected;
    ''' returns an empty string when the filter is off or every entry passes. Example: 9 equal
    ''' positions with Repet(9) = 0 adds a line ending in 9.
    ''' </summary>
    Public Function VerificaFiltriMP(ColSorteio() As Byte) As String
        Dim StringaDescrizione As String = ""

        If AtivarFiltroMP = True Then
            For n = 0 To FiltroMP.Count - 1
                If FiltroMP.Item(n).Ativo = True Then
                    Dim Somma As Byte = 0
                    ' The candidate's length drives the loop, so the referenced draw's Colonna
                    ' must have at least as many entries; the draw number is turned into an array
                    ' index by subtracting 1.
                    For x As Byte = 0 To ColSorteio.Length - 1
                        If Sorteios(FiltroMP.Item(n).Sorteio - 1).Colonna(x) = ColSorteio(x) Then
                            Somma += 1
                        End If
                    Next
                    ' Repet is indexed directly by the count, so it needs a slot for every value
                    ' from 0 to the column length.
                    If FiltroMP.Item(n).Repet(Somma) = 0 Then
                        StringaDescrizione &= "Filtro MP - Sorteio: " & FiltroMP.Item(n).Sorteio & " - Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(FiltroMP.Item(n).Repet) & " - No Sorteio saiu " & Format(Somma, "") & vbCrLf
                    End If
                End If
            Next
        End If

        Return StringaDescrizione
    End Function

    ''' <summary>
    ''' Maximum is assigned before Value so the stored reference always fits the range; a reference
    ''' of 0 means none chosen yet, and the latest draw number is then used and written back to
    ''' RepMesmaP.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferenciaMesmaP()

        If IsNothing(Sorteios) = False Then
            NUDsorteioDeReferenciaMesmaP.Minimum = 2
            NUDsorteioDeReferenciaMesmaP.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If RepMesmaP.SorteioDeReferencia = 0 Then
                NUDsorteioDeReferenciaMesmaP.Value = Sorteios(Sorteios.Length - 1).Numero
                RepMesmaP.SorteioDeReferencia = Sorteios(Sorteios.Length - 1).Numero
            Else
                NUDsorteioDeReferenciaMesmaP.Value = RepMesmaP.SorteioDeReferencia
            End If

            PanelNumSorteioRepeticoesMesmaP.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Lays out one column per Rep1.Rep entry: a caption showing the index, with a clickable label
    ''' below it whose AccessibleName holds the index for the click and hover handlers. Lar moves 37
    ''' units per column (1, 38, 75...), and all coordinates are scaled by FW and FH.
    ''' </summary>
    Public Sub DisegnaRepeticoesMesmaP1()

        Dim Lar As Integer = 1
        Dim Alt As Integer = 1
        Dim y As Integer
        Dim LarLabel As Integer = 35
        Dim AltLabelChiUsc As Integer = 20
        Dim AltLabel As Integer = 25
        Dim ContorLungLab As Integer = 2
        RepMesmaP.EstatisticaBaixada = False 'estatistica caricata in lista

        For x As Byte = 0 To RepMesmaP.Rep1.Rep.Length - 1
            y = Alt
            Dim lbIndice As New Windows.Forms.Label
            lbIndice.Text = x
            lbIndice.TextAlign = ContentAlignment.MiddleCenter
            lbIndice.Size = New Drawing.Size(LarLabel * FW, AltLabelChiUsc * FH)
            lbIndice.Location = New Drawing.Point(Lar * FW, y * FH)
            PanelRepMesmaP1.Controls.Add(lbIndice)
            y = Alt + 20

            Dim ObjButtonLab As New Windows.Forms.Label
            ObjButtonLab.AccessibleName = Format(x, "")
            ObjButtonLab.Name = "LrepMP1" & Format(x, "")
            ObjButtonLab.ImageAlign = ContentAlignment.MiddleCenter
            ObjButtonLab.TextAlign = ContentAlignment.MiddleCenter
            ObjButtonLab.BorderStyle = BorderStyle.FixedSingle
            ObjButtonLab.Location = New Drawing.Point(Lar * FW, y * FH)
            ObjButtonLab.Size = New Drawing.Size(LarLabel * FW, AltLabel * FH)
            AddHandler ObjButtonLab.Click, AddressOf LabRepMesmaP1_Click
            PanelRepMesmaP1.Controls.Add(ObjButtonLab)
            Lar += LarLabel + ContorLungLab

        Next

        ' After the loop y is Alt + 20 = 21, so the arrow sits at 21 + 25 + 3 = 49 units down,
        ' past the last column; it stays hidden until the values routine moves it under a label
        ' and shows it.
        Dim picture As New Windows.Forms.PictureBox
        picture.Name = "FrecciaRepMP1"
        picture.Image = My.Resources.freccia
        picture.Size = New Drawing.Size(LarLabel * FW, 16 * FH)
        picture.SizeMode = PictureBoxSizeMode.CenterImage
        picture.BorderStyle = BorderStyle.None
        picture.Cursor = Cursors.Hand
        picture.Location = New Drawing.Point(Lar * FW, (y + AltLabel + 3) * FH)
        AddHandler picture.Click, AddressOf BoxEst_Click
        picture.Visible = False
        PanelRepMesmaP1.Controls.Add(picture)

        ' Colouring and values both look labels up by name, so they must run after the controls
        ' above are added.
        AssegnaRepMesmaP1()
        AssegnaValoriRepMesmaP1()

    End Sub
    ''' <summary>
    ''' Same tally as AssegnaValoriRepMesmaP1 but over SorteiosJalrania, and here the recent-draw
    ''' listing is stored in the arrow's AccessibleDescription. Labels are cleared first so counts
    ''' from a previous run do not remain when the tally fails part way.
    ''' </summary>
    Public Sub AssegnaValoriRepMesmaP1_Jalrania()

        'assegna valori solo se l'atrray non è vuoto

        If IsNothing(SorteiosJalrania) = False Then

            Dim Stringa As String = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StringaGrigliaComposta As String = ""
            ' Sixteen slots (0 to 15), one per possible number of equal positions; the same range
            ' picks labels "LrepMP10" to "LrepMP115", so the row must hold at least 16 labels.
            Dim Contatore(15) As Integer
            Dim RepetizioniDelSorteio As Byte
            Try
                For x As Byte = 0 To Contatore.Length - 1
                    Dim lbIndice As New Windows.Forms.Label
                    lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
                    lbIndice.Text = ""
                    lbIndice.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            Try
                ' Starts at 1 because each draw is compared with the array element before it,
                ' which is used even when that earlier draw was rejected by
                ' AssegnaNumeroSorteioBenete.
                For n = 1 To SorteiosJalrania.Length - 1
                    If AssegnaNumeroSorteioBenete(SorteiosJalrania(n).Numero) = True Then

                        RepetizioniDelSorteio = 0
                        For Y As Byte = 0 To SorteiosJalrania(n).Colonna.Length - 1  'legge i numeri e cerca nelle colonne
                            If SorteiosJalrania(n).Colonna(Y) = SorteiosJalrania(n - 1).Colonna(Y) Then
                                RepetizioniDelSorteio += 1

                            End If
                        Next
                        Contatore(RepetizioniDelSorteio) += 1 ' è il numero delle volte 

                        ' Keeps only the last UltimosConc draws: with Length 100 and UltimosConc
                        ' 10, n runs from 90 (100 - 90 = 10) to 99.
                        If SorteiosJalrania.Length - n <= UltimosConc Then
                            StringaGrigliaComposta &= Format(SorteiosJalrania(n).Numero, "").PadLeft(4, " ") & " -   " & Format(RepetizioniDelSorteio, "").PadLeft(2, " ") & "|" ' scrive gli elementi della griglia...
                        End If

                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            'COSTRUZIONE DEL VALUE
            Dim separatore() As String = {"|"}
            ' RemoveEmptyEntries drops the empty piece after the trailing pipe; walking the rows
            ' backwards lists the newest draw first.
            Dim myRows() As String = StringaGrigliaComposta.Split(separatore, StringSplitOptions.RemoveEmptyEntries)
            For w As Integer = myRows.Length - 1 To 0 Step -1
                Stringa &= myRows(w) & vbCrLf
            Next

            Dim picture As New Windows.Forms.PictureBox
            picture = PanelRepMesmaP1.Controls("FrecciaRepMP1") ' sono le repetizioni ultimo concorso disegnato
            picture.AccessibleDescription = Stringa
            picture.Visible = True
            Dim lbRepAtt As New Windows.Forms.Label
            ' RepetizioniDelSorteio still holds the count of the last draw that passed the check,
            ' so that label turns red and the arrow moves under it; if no draw passed it stays 0
            ' and label 0 is marked.
            lbRepAtt = PanelRepMesmaP1.Controls("LrepMP1" & Format(RepetizioniDelSorteio, ""))
            lbRepAtt.ForeColor = Color.Red
            picture.Location = New Point(lbRepAtt.Location.X, picture.Location.Y)
            Try
                For x As Byte = 0 To Contatore.Length - 1  'verifica mesma p e scrive nel label
                    Dim lbIndice As New Windows.Forms.Label
                    lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
                    lbIndice.Text = Contatore(x)
                    ' The tooltip text is built from the label's Text, so it must be set after the
                    ' count is written.
                    lbIndice.AccessibleDescription = ScriveToolTipTextRepMesmaP1(x)
                    ' Removing before adding keeps the handlers attached once, however many times
                    ' the values are refreshed.
                    RemoveHandler lbIndice.MouseEnter, AddressOf MouseSopraLabelRepMesmaP1_MouseEnter
                    RemoveHandler lbIndice.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP1_MouseLeave
                    AddHandler lbIndice.MouseEnter, AddressOf MouseSopraLabelRepMesmaP1_MouseEnter
                    AddHandler lbIndice.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP1_MouseLeave

                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Tallies positional repeats between consecutive draws in Sorteios and writes them into the P1
    ''' labels; the waiting form is shown and DoEvents lets it paint before the loop runs.
    ''' </summary>
    Public Sub AssegnaValoriRepMesmaP1()

        'assegna valori solo se l'atrray non è vuoto
        If IsNothing(Sorteios) = False Then

            FormAguardar.Show()
            Application.DoEvents()
            Dim Stringa As String = "Repetições dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StringaGrigliaComposta As String = ""
            Dim Contatore(15) As Integer
            Dim RepetizioniDelSorteio As Byte
            Try
                For x As Byte = 0 To Contatore.Length - 1
                    Dim lbIndice As New Windows.Forms.Label
                    lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
                    lbIndice.Text = ""
                    lbIndice.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Try
                For n = 1 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(n).Numero) = True Then

                        RepetizioniDelSorteio = 0
                        For Y As Byte = 0 To Sorteios(n).Colonna.Length - 1  'legge i numeri e cerca nelle colonne
                            If Sorteios(n).Colonna(Y) = Sorteios(n - 1).Colonna(Y) Then
                                RepetizioniDelSorteio += 1

                            End If
                        Next
                        Contatore(RepetizioniDelSorteio) += 1 ' è il numero delle volte 

                        If UltimosConc <= Sorteios.Length - n Then
                            StringaGrigliaComposta &= Format(Sorteios(n).Numero, "").PadLeft(4, " ") & " -   " & Format(RepetizioniDelSorteio, "").PadLeft(2, " ") & "|" ' scrive gli elementi della griglia...
                        End If

                    End If
                Next

                ' Reached only if the whole tally loop finished without an exception.
                LLexemploRep1.Enabled = True

            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            'COSTRUZIONE DEL VALUE
            Dim separatore() As String = {"|"}
            Dim myRows() As String = StringaGrigliaComposta.Split(separatore, StringSplitOptions.RemoveEmptyEntries)
            For w As Integer = myRows.Length - 1 To 0 Step -1
                Stringa &= myRows(w) & vbCrLf

            Next
            'ASSEGNAZIONE AL TOOL TIPE
            Dim picture As New Windows.Forms.PictureBox
            picture = PanelRepMesmaP1.Controls("FrecciaRepMP1") ' sono le repetizioni ultimo concorso disegnato
            ' Same text as the statistic name returned by CreaBoxEstatisticaMesmaP1.
            picture.AccessibleDescription = "Repetições mesma P.1"
            picture.Visible = True
            Dim lbRepAtt As New Windows.Forms.Label
            lbRepAtt = PanelRepMesmaP1.Controls("LrepMP1" & Format(RepetizioniDelSorteio, ""))
            lbRepAtt.ForeColor = Color.Red
            picture.Location = New Point(lbRepAtt.Location.X, picture.Location.Y)
            Try
                For x As Byte = 0 To Contatore.Length - 1  'verifica mesma p e scrive nel label
                    Dim lbIndice As New Windows.Forms.Label
                    lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
                    lbIndice.Text = Contatore(x)
                    lbIndice.AccessibleDescription = ScriveToolTipTextRepMesmaP1(x)
                    RemoveHandler lbIndice.MouseEnter, AddressOf MouseSopraLabelRepMesmaP1_MouseEnter
                    RemoveHandler lbIndice.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP1_MouseLeave
                    AddHandler lbIndice.MouseEnter, AddressOf MouseSopraLabelRepMesmaP1_MouseEnter
                    AddHandler lbIndice.MouseLeave, AddressOf MouseEsceDaLabelRepMesmaP1_MouseLeave

                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Serialises the repeat count of every draw after the first, from SorteiosJalrania or Sorteios
    ''' depending on EstatisticaJalraniaAttiva, as "name@number*count|..."; unlike the value
    ''' routines no draw is filtered out. Example: draw 2 sharing 9 positions with draw 1 gives
    ''' "2*9|".
    ''' </summary>
    Public Function CreaBoxEstatisticaMesmaP1() As String 'nn serve controllare gli aatt perchè ho già controllato esternamente tutto - 30th September 2015


        Dim NumRepet As Byte
        Dim NomeStat As String = "Repetições mesma P.1"
        Dim VettoreSorteiEstatistica() As TipoSorteios
        Dim StringaDescrizione As String = ""

        If EstatisticaJalraniaAttiva = True Then
            VettoreSorteiEstatistica = SorteiosJalrania
        Else
            VettoreSorteiEstatistica = Sorteios
        End If

        For n = 1 To VettoreSorteiEstatistica.Length - 1
            NumRepet = 0
            For y As Byte = 0 To VettoreSorteiEstatistica(n).Colonna.Length - 1
                If VettoreSorteiEstatistica(n).Colonna(y) = VettoreSorteiEstatistica(n - 1).Colonna(y) Then
                    NumRepet += 1
                End If
            Next

            StringaDescrizione &= Format(VettoreSorteiEstatistica(n).Numero, "") & "*" & Format(NumRepet, "") & "|"
        Next

        Return NomeStat & "@" & StringaDescrizione

    End Function

    ''' <summary>
    ''' Clears the shared description label so the text does not remain after the pointer leaves a
    ''' label.
    ''' </summary>
    Sub MouseEsceDaLabelRepMesmaP1_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneRepMesmaP.Text = ""
    End Sub
    ''' <summary>
    ''' Finds the hovered label again through the index in its AccessibleName and shows its prepared
    ''' description only when the label already holds a count.
    ''' </summary>
    Sub MouseSopraLabelRepMesmaP1_MouseEnter(sender As Object, e As EventArgs)
        Try
            Dim Indice As Byte = Val(sender.AccessibleName)

            Dim lbIndice As New Windows.Forms.Label
            lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(Indice, ""))
            If Trim(lbIndice.Text) <> "" Then
                LabelDescrizioneRepMesmaP.Text = lbIndice.AccessibleDescription
            Else
                LabelDescrizioneRepMesmaP.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the count written in label x and builds a Portuguese sentence with singular or plural
    ''' forms chosen by the count and by x. An empty label is set to 0 and treated as 0. Example: x
    ''' = 1 with text "3" gives "   Em 3 concursos teve 1 número repetido".
    ''' </summary>
    Public Function ScriveToolTipTextRepMesmaP1(x As Byte) As String
        Dim lbIndice As New Windows.Forms.Label
        lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
        Dim Valore As Integer = 0
        If Trim(lbIndice.Text) <> "" Then
            Valore = Val(lbIndice.Text)
        Else
            lbIndice.Text = 0
        End If
        Dim Concorso As String
        If Valore = 1 Then
            Concorso = "concurso"
        Else
            Concorso = "concursos"
        End If
        Dim Num As String
        Dim Repetido As String
        If x = 1 Then
            Num = " número"
            Repetido = " repetido"
        Else
            Num = " números"
            Repetido = " repetidos"
        End If
        Return "   Em " & Valore & " " & Concorso & " teve " & x & Num & Repetido

    End Function

    ''' <summary>
    ''' Uses the same colours as the click handler: Tomato for a selected count (Rep &gt; 0) and
    ''' Bisque otherwise.
    ''' </summary>
    Public Sub AssegnaRepMesmaP1()
        For x As Byte = 0 To RepMesmaP.Rep1.Rep.Length - 1
            Dim lbIndice As New Windows.Forms.Label
            lbIndice = PanelRepMesmaP1.Controls("LrepMP1" & Format(x, ""))
            If RepMesmaP.Rep1.Rep(x) > 0 Then
                lbIndice.BackColor = Color.Tomato
            Else
                lbIndice.BackColor = Color.Bisque
            End If
            lbIndice.Cursor = Cursors.Hand
        Next
    End Sub

    ''' <summary>
    ''' The label's AccessibleName gives the count it stands for.
    ''' </summary>
    Public Sub LabRepMesmaP1_Click(sender As Object, e As EventArgs)
        Dim Posizione As Byte = sender.AccessibleName
        ' While the statistics box exists, a click lists the draws whose statistic value equals
        ' this count instead of changing the selection.
        If BoxEstatisticas.Created = True Then
            Dim ValoreEstatistica As String = Format(Posizione, "")
            Dim StringaSorteiUscite As String = ""
            For n = 0 To BoxEstatisticas.Lista.Count - 1
                If BoxEstatisticas.Lista(n).Estatistica = ValoreEstatistica Then
                    StringaSorteiUscite &= BoxEstatisticas.Lista(n).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = StringaSorteiUscite
            BoxEstatisticasSorteios.Show()
        Else

            ' Toggles the selection between 0 and 1, recolours the label to match
            ' AssegnaRepMesmaP1 and marks the setup as modified.
            If RepMesmaP.Rep1.Rep(Posizione) > 0 Then
                RepMesmaP.Rep1.Rep(Posizione) = 0
                sender.BackColor = Color.Bisque
            Else
                RepMesmaP.Rep1.Rep(Posizione) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        ' Runs in both branches, so the tab marker is refreshed after either action.
        M_AsteriscoTabControls.M_ControllaRepMesmaP()

    End Sub

    ''' <summary>
    ''' Clears Rep1.Attivo and sets it again only if some count is selected; RepMesmaP.Attivo is
    ''' only ever raised here, never cleared.
    ''' </summary>
    Public Function ControllaRepMesmaP1() As Boolean 'serve per vedere se almeno una caella è attivata altrimenti esce
        Dim R1 As Boolean = False
        RepMesmaP.Rep1.Attivo = False
        For x As Byte = 0 To RepMesmaP.Rep1.Rep.Length - 1
            If RepMesmaP.Rep1.Rep(x) > 0 Then
                RepMesmaP.Attivo = True
                RepMesmaP.Rep1.Attivo = True
                R1 = True
            End If
        Next
        Return R1
    End Function

    ''' <summary>
    ''' Counts the positions where the candidate equals the reference draw, at index
    ''' SorteioDeReferencia - 1, and returns whether that count is selected. Example: 11 equal
    ''' positions with Rep1.Rep(11) = 1 returns True. Col must be at least as long as the reference
    ''' column.
    ''' </summary>
    Public Function ElaboraRepMP1(Col() As Byte) As Boolean
        Dim Som As Byte = 0
        For n As Byte = 0 To Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna.Length - 1
            If Col(n) = Sorteios(RepMesmaP.SorteioDeReferencia - 1).Colonna(n) Then
                Som += 1
            End If
        Next
        If RepMesmaP.Rep1.Rep(Som) = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Opens the example form modally; the link is enabled only after a tally completes.
    ''' </summary>
    Private Sub LLexemploRep1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LLexemploRep1.LinkClicked
        ExemploRep1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds the P2 row with the same geometry as P1, but with "LrepMP2" names, the
    ''' "FrecciaRepMP2" arrow and the P2 click handler; the EstatisticaBaixada flag is not reset
    ''' here.
    ''' </summary>
    Public Sub DisegnaRepeticoesMesmaP2()

        Dim Lar As Integer = 1
        Dim Alt As Integer = 1
        Dim y As Integer
        Dim LarLabel As Integer = 35
        Dim AltLabelChiUsc As Integer = 20
        Dim AltLabel As Integer = 25
        Dim ContorLungLab As Integer = 2
        For x As Byte = 0 To RepMesmaP.Rep2.Rep.Length - 1
            y = Alt
            Dim lbIndice As New Windows.Forms.Label
            lbIndice.Text = x
            lbIndice.TextAlign = ContentAlignment.MiddleCenter
            lbIndice.Size = New Drawing.Size(LarLabel * FW, AltLabelChiUsc * FH)
            lbIndice.Location = New Drawing.Point(Lar * FW, y * FH)
            PanelRepMesmaP2.Controls.Add(lbIndice)
            y = Alt + 20

            Dim ObjButtonLab As New Windows.Forms.Label
            ObjButtonLab.AccessibleName = Format(x, "")
            ObjButtonLab.Name = "LrepMP2" & Format(x, "")
            ObjButtonLab.ImageAlign = ContentAlignment.MiddleCenter
            ObjButtonLab.TextAlign = ContentAlignment.MiddleCenter
            ObjButtonLab.BorderStyle = BorderStyle.FixedSingle
            ObjButtonLab.Location = New Drawing.Point(Lar * FW, y * FH)
            ObjButtonLab.Size = New Drawing.Size(LarLabel * FW, AltLabel * FH)
            AddHandler ObjButtonLab.Click, AddressOf LabRepMesmaP2_Click
            PanelRepMesmaP2.Controls.Add(ObjButtonLab)
            Lar += LarLabel + ContorLungLab

        Next

        Dim picture As New Windows.Forms.PictureBox
        picture.Name = "FrecciaRepMP2"
        picture.Image = My.Resources.freccia
        picture.Size = New Drawing.Size(LarLabel * FW, 16 * FH)
        picture.SizeMode = PictureBoxSizeMode.CenterImage
        picture.BorderStyle = BorderStyle.None
        picture.Cursor = Cursors.Hand
        picture.Location = New Drawing.Point(Lar * FW, (y + AltLabel + 3) * FH)
        AddHandler picture.Click, AddressOf BoxEst_Click
        picture.Visible = False
        PanelRepMesmaP2.Controls.Add(picture)

        ' As in P1, colouring and values run after the labels exist because both find them by
        ' name.
        AssegnaRepMesmaP2()
        AssegnaValoriRepMesmaP2()

    End Sub
End Class
