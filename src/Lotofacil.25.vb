' Implements the quadrant filters of the Lotofacil form. For each draw, the code counts how many
' quadrants in Quadrantes.Numeros are fully covered, then uses that count in three ways. It builds
' a histogram and a recent-draw tooltip on the Lquad labels. Clicks on those labels toggle which
' counts the Quadrantes.Quad flags accept. ElaboraQuadrantes and
' VerificaFiltriQuadrantesQuantidade test a column or a draw against those flags. Quadrantes.Ativo
' is set by ControllaQuadrantes, and both tests do nothing while it is False. A second region lays
' out and toggles the labels of the repetition filter held in QuadrantesRep_QualquerP.Repeticoes.
Imports System.Security.Cryptography
Imports System.Management
Imports System.Globalization.CultureInfo
Imports Microsoft.Win32
Imports Microsoft.Web.WebView2
Imports ICSharpCode.SharpZipLib.Zip
Imports ICSharpCode.SharpZipLib.Core
Imports System.Web.Services

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

#Region " GEOMETRICO_QUADRANTI "
    ''' <summary>
    ''' Refreshes the quadrant-count histogram from Sorteios, skipping draws for which
    ''' AssegnaNumeroSorteioBenete returns False. Each counted draw adds one to the slot for its
    ''' number of complete quadrants. The last UltimosConc draws feed the arrow's tooltip. The draw
    ''' selected in NudConcursoQuadrantes_Q has its complete quadrants painted SkyBlue.
    ''' </summary>
    Public Sub AssegnaValoriQuadrantes()
        If Not IsNothing(Sorteios) Then
            Dim Filtro As String = "Quadrantes dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim FiltroTooltip As String = ""
            ' One slot per possible count, sized like Quadrantes.Quad so that slot k lines up with
            ' label Lquad k. A count past the last slot throws and is reported by the try=1
            ' handler, which ends the loop.
            Dim TotQuadrantiUguali(Quadrantes.Quad.Length - 1) As Integer
            Dim TotaleQuadrantiDelConcorso As Byte
            Dim Totale4 As Byte
            Try
                ' Blanks every count label first, so labels from a previous run don't keep stale
                ' numbers or a red highlight.
                For k As Byte = 0 To TotQuadrantiUguali.Length - 1
                    Dim La As New Label
                    La = PanelQuadrantesFiltro.Controls("Lquad" & Format(k, ""))
                    La.Text = ""
                    La.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Try
                For i2 As Integer = 0 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(i2).Numero) Then
                        TotaleQuadrantiDelConcorso = 0
                        For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                            Totale4 = 0
                            For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                                ' A quadrant counts only when exactly four of its numbers appear
                                ' in the draw's Colonna.
                                If Array.IndexOf(Sorteios(i2).Colonna, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                                    Totale4 += 1
                                End If
                            Next
                            If Totale4 = 4 Then
                                TotaleQuadrantiDelConcorso += 1
                                ' The loop index is compared with the spinner value minus one,
                                ' which assumes draw number n sits at index n-1.
                                If i2 = NudConcursoQuadrantes_Q.Value - 1 Then
                                    Dim LQN As New Label
                                    LQN = PanelQuadrantesNumeros.Controls("QuadN" & k)
                                    LQN.BackColor = Color.SkyBlue
                                    PbQuadrantes.Refresh()
                                End If
                            End If
                        Next
                        ' Only draws that pass AssegnaNumeroSorteioBenete are counted, so the
                        ' histogram total can be below Sorteios.Length.
                        TotQuadrantiUguali(TotaleQuadrantiDelConcorso) += 1
                        ' True only for the last UltimosConc entries of Sorteios; for example,
                        ' with 10 entries and UltimosConc 3, this holds for indices 7, 8 and 9.
                        If i2 + UltimosConc >= Sorteios.Length Then
                            ' Each entry looks like '3001 -    2|', with the draw number padded to
                            ' four characters and the count to two.
                            FiltroTooltip &= Format(Sorteios(i2).Numero, "").PadLeft(4, " ") & " -   " & Format(TotaleQuadrantiDelConcorso, "").PadLeft(2, " ") & "|"
                        End If
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try
            Dim stringSeparators() As String = {"|"}
            Dim words As String() = FiltroTooltip.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
            ' Walking backwards lists the newest draw first.
            For i As Integer = words.Length - 1 To 0 Step -1
                Filtro &= words(i) & vbCrLf
            Next
            Dim PbFrecciaQuad As New PictureBox
            PbFrecciaQuad = PanelQuadrantesFiltro.Controls("FrecciaQuad")
            ' The arrow carries the newest-first list as its AccessibleDescription and is then
            ' moved horizontally under one count label.
            PbFrecciaQuad.AccessibleDescription = Filtro
            PbFrecciaQuad.Visible = True
            Dim LblQuad As New Label
            ' TotaleQuadrantiDelConcorso still holds the count of the last draw that passed the
            ' filter, or 0 when none did, so the red label and the arrow mark the most recent
            ' result.
            LblQuad = PanelQuadrantesFiltro.Controls("Lquad" & Format(TotaleQuadrantiDelConcorso, ""))
            LblQuad.ForeColor = Color.Red
            PbFrecciaQuad.Location = New Point(LblQuad.Location.X, PbFrecciaQuad.Location.Y)
            Try
                For k As Byte = 0 To TotQuadrantiUguali.Length - 1
                    Dim La As New Label
                    La = PanelQuadrantesFiltro.Controls("Lquad" & Format(k, ""))
                    La.Text = TotQuadrantiUguali(k)
                    ' Called after Text is set, so the tooltip quotes the new count.
                    La.AccessibleDescription = ScriveToolTipTextQuadrantes(k)
                    ' Removing before adding keeps a single subscription per handler when this
                    ' method runs repeatedly.
                    RemoveHandler La.MouseEnter, AddressOf MouseSopraLabelQuadrantess_MouseEnter
                    RemoveHandler La.MouseLeave, AddressOf MouseEsceDaLabelQuadrantes_MouseLeave
                    AddHandler La.MouseEnter, AddressOf MouseSopraLabelQuadrantess_MouseEnter
                    AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelQuadrantes_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Builds the statistics payload: a title, '@', then 'number*count|' for every draw of the
    ''' chosen set, for example 'Quantidade de quadrantes@3001*2|3002*0|'. Unlike
    ''' AssegnaValoriQuadrantes, it applies no AssegnaNumeroSorteioBenete filter.
    ''' </summary>
    Public Function CreaBoxEstatisticaQuadrantes() As String
        Dim Filtro As String = "Quantidade de quadrantes"
        Dim FiltroTooltip As String = ""
        Dim Sort As TipoSorteios()
        ' When EstatisticaJalraniaAttiva is set, the statistics come from SorteiosJalrania instead
        ' of Sorteios.
        If EstatisticaJalraniaAttiva Then
            Sort = SorteiosJalrania
        Else
            Sort = Sorteios
        End If
        For i2 As Integer = 0 To Sort.Length - 1
            Dim TotaleQuadrantiDelConcorso As Byte = 0
            Dim TotaleDezenaNelQuadrante As Byte
            For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                TotaleDezenaNelQuadrante = 0
                For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                    If Array.IndexOf(Sort(i2).Colonna, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                        TotaleDezenaNelQuadrante += 1
                    End If
                Next
                If TotaleDezenaNelQuadrante = 4 Then
                    TotaleQuadrantiDelConcorso += 1
                End If
            Next
            FiltroTooltip &= Format(Sort(i2).Numero, "") & "*" & Format(TotaleQuadrantiDelConcorso, "") & "|"
        Next
        Return Filtro & "@" & FiltroTooltip
    End Function
    ''' <summary>
    ''' Produces the same histogram and tooltip as AssegnaValoriQuadrantes but over
    ''' SorteiosJalrania, and does not highlight the quadrants of a selected draw.
    ''' </summary>
    Public Sub AssegnaValoriQuadrantes_Jalrania()
        If Not IsNothing(Sorteios) Then
            Dim Filtro As String = "Quadrantes dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim FiltroTooltip As String = ""
            Dim TotQuadrantiUguali(Quadrantes.Quad.Length - 1) As Integer
            Dim TotaleQuadrantiDelConcorso As Byte
            Dim Totale4 As Byte
            Try
                For k As Byte = 0 To TotQuadrantiUguali.Length - 1
                    Dim La As New Label
                    La = PanelQuadrantesFiltro.Controls("Lquad" & Format(k, ""))
                    La.Text = ""
                    La.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try
            Try
                For i2 As Integer = 0 To SorteiosJalrania.Length - 1
                    If AssegnaNumeroSorteioBenete(SorteiosJalrania(i2).Numero) Then
                        TotaleQuadrantiDelConcorso = 0
                        For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                            Totale4 = 0
                            For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                                If Array.IndexOf(SorteiosJalrania(i2).Colonna, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                                    Totale4 += 1
                                End If
                            Next
                            If Totale4 = 4 Then
                                TotaleQuadrantiDelConcorso += 1
                            End If
                        Next
                        TotQuadrantiUguali(TotaleQuadrantiDelConcorso) += 1
                        If i2 + UltimosConc >= SorteiosJalrania.Length Then
                            FiltroTooltip &= Format(SorteiosJalrania(i2).Numero, "").PadLeft(4, " ") & " -   " & Format(TotaleQuadrantiDelConcorso, "").PadLeft(2, " ") & "|"
                        End If
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try
            Dim stringSeparators() As String = {"|"}
            Dim words As String() = FiltroTooltip.Split(stringSeparators, StringSplitOptions.RemoveEmptyEntries)
            For i As Integer = words.Length - 1 To 0 Step -1
                Filtro &= words(i) & vbCrLf
            Next
            Dim PbFrecciaQuad As New PictureBox
            PbFrecciaQuad = PanelQuadrantesFiltro.Controls("FrecciaQuad")
            PbFrecciaQuad.AccessibleDescription = Filtro
            PbFrecciaQuad.Visible = True
            Dim LblQuad As New Label
            ' Marks the count of the last SorteiosJalrania draw that passed the filter, or 0 when
            ' none did.
            LblQuad = PanelQuadrantesFiltro.Controls("Lquad" & Format(TotaleQuadrantiDelConcorso, ""))
            LblQuad.ForeColor = Color.Red
            PbFrecciaQuad.Location = New Point(LblQuad.Location.X, PbFrecciaQuad.Location.Y)
            Try
                For k As Byte = 0 To TotQuadrantiUguali.Length - 1
                    Dim La As New Label
                    La = PanelQuadrantesFiltro.Controls("Lquad" & Format(k, ""))
                    La.Text = TotQuadrantiUguali(k)
                    La.AccessibleDescription = ScriveToolTipTextQuadrantes(k)
                    RemoveHandler La.MouseEnter, AddressOf MouseSopraLabelQuadrantess_MouseEnter
                    RemoveHandler La.MouseLeave, AddressOf MouseEsceDaLabelQuadrantes_MouseLeave
                    AddHandler La.MouseEnter, AddressOf MouseSopraLabelQuadrantess_MouseEnter
                    AddHandler La.MouseLeave, AddressOf MouseEsceDaLabelQuadrantes_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Clears the description shown by MouseSopraLabelQuadrantess_MouseEnter.
    ''' </summary>
    Public Sub MouseEsceDaLabelQuadrantes_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LabelDescrizioneQuadrantes_Quantidade.Text = ""
    End Sub
    ''' <summary>
    ''' Shows the hovered label's stored description, found through the index in its AccessibleName;
    ''' a blank label clears the description instead. sender is late bound, so the lookup works for
    ''' any control carrying that AccessibleName.
    ''' </summary>
    Public Sub MouseSopraLabelQuadrantess_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Cont As Byte
        Try
            Cont = Val(sender.AccessibleName)
            Dim LblQuad As New Label
            LblQuad = PanelQuadrantesFiltro.Controls("Lquad" & Format(Cont, ""))
            If Trim(LblQuad.Text) <> "" Then LabelDescrizioneQuadrantes_Quantidade.Text = LblQuad.AccessibleDescription Else LabelDescrizioneQuadrantes_Quantidade.Text = ""
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Portuguese sentence for label Lquad x, choosing singular or plural for both
    ''' numbers. For example, label text '3' and x 2 give '   Em 3 concursos teve 2 quadrantes com
    ''' dezenas sorteadas'.
    ''' </summary>
    Public Function ScriveToolTipTextQuadrantes(ByVal x As Byte) As String
        Dim LblQuad As New Label
        LblQuad = PanelQuadrantesFiltro.Controls("Lquad" & Format(x, ""))
        Dim T As Integer = 0
        If Trim(LblQuad.Text) <> "" Then
            T = Val(LblQuad.Text)
        Else
            ' A blank label is set to 0, so it reads as zero from then on.
            LblQuad.Text = 0
        End If
        Dim Theme As String
        If T = 1 Then
            Theme = "concurso"
        Else
            Theme = "concursos"
        End If
        Dim Th2 As String
        If x = 1 Then
            Th2 = " quadrante"
        Else
            Th2 = " quadrantes"
        End If
        Return "   Em " & T & " " & Theme & " teve " & x & Th2 & " com dezenas sorteadas"
    End Function
    ''' <summary>
    ''' With a statistics box open, a click lists the draws whose statistic equals the clicked
    ''' index. Otherwise it toggles acceptance of that quadrant count.
    ''' M_ControllaQuadrantesQuantidade runs in both cases.
    ''' </summary>
    Public Sub Quadrante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nome As Byte = sender.AccessibleName
        If BoxEstatisticas.Created Or BoxEstatisticasSorteios.Created Then
            Dim Strs As String = Format(nome, "")
            Dim QtaSorteios As String = ""
            For c As Integer = 0 To BoxEstatisticas.Lista.Count - 1
                ' Estatistica is compared as text, so index 3 matches the string '3'.
                If BoxEstatisticas.Lista(c).Estatistica = Strs Then
                    QtaSorteios &= BoxEstatisticas.Lista(c).Sorteio & vbCrLf
                End If
            Next
            BoxEstatisticasSorteios.StringaSorteios = QtaSorteios
            BoxEstatisticasSorteios.Show()
        Else
            ' Any positive flag turns off and zero turns on to 1. The colour follows: Tomato for
            ' selected, Bisque for not.
            If Quadrantes.Quad(nome) > 0 Then
                Quadrantes.Quad(nome) = 0
                sender.BackColor = Color.Bisque
            Else
                Quadrantes.Quad(nome) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        M_ControllaQuadrantesQuantidade()
    End Sub
    ''' <summary>
    ''' Repaints the Lquad labels from Quadrantes.Quad, using the same colours as Quadrante_Click.
    ''' </summary>
    Public Sub AssegnaQuadrantes()
        For k As Byte = 0 To Quadrantes.Quad.Length - 1
            Dim lbl As New Label
            lbl = PanelQuadrantesFiltro.Controls("Lquad" & Format(k, ""))
            If Quadrantes.Quad(k) > 0 Then
                lbl.BackColor = Color.Tomato
            Else
                lbl.BackColor = Color.Bisque
            End If
            lbl.Cursor = Cursors.Hand
        Next
    End Sub
    ''' <summary>
    ''' Sets Quadrantes.Ativo and returns True only if some flag equals exactly 1; a flag of any
    ''' other non-zero value does not enable the filter.
    ''' </summary>
    Public Function ControllaQuadrantes() As Boolean
        ControllaQuadrantes = False
        Quadrantes.Ativo = False
        For k As Byte = 0 To Quadrantes.Quad.Length - 1
            If Quadrantes.Quad(k) = 1 Then
                Quadrantes.Ativo = True
                ControllaQuadrantes = True
                Exit For
            End If
        Next
    End Function
    ''' <summary>
    ''' Accepts Col when the filter is off, or when its number of complete quadrants has flag 1. For
    ''' example, a column covering two quadrants fully gives count 2 and passes only if Quad(2) is
    ''' 1.
    ''' </summary>
    Public Overloads Function ElaboraQuadrantes(ByVal Col() As Byte) As Boolean
        ElaboraQuadrantes = True
        ' The result starts True and the Catch is empty, so any exception, such as a count outside
        ' Quad, leaves the column accepted.
        Try
            ElaboraQuadrantes = True
            If Quadrantes.Ativo Then
                Dim TotQuadrantiAtivi As Byte = 0
                Dim Totale4 As Byte
                For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                    Totale4 = 0
                    For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                        If Array.IndexOf(Col, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                            Totale4 += 1
                        End If
                    Next
                    If Totale4 = 4 Then
                        TotQuadrantiAtivi += 1
                    End If
                Next
                If Quadrantes.Quad(TotQuadrantiAtivi) = 1 Then
                    ElaboraQuadrantes = True
                    Exit Function
                End If
                ElaboraQuadrantes = False
            End If
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Limits the spinner to draw numbers from 1 to the latest one and selects the latest. Setting
    ''' Value raises ValueChanged when the value changes, and that handler repaints the quadrant
    ''' highlights.
    ''' </summary>
    Public Sub AssegnaNUDConcursoQuadrantes_Q()
        If Not IsNothing(Sorteios) Then
            NudConcursoQuadrantes_Q.Minimum = 1
            NudConcursoQuadrantes_Q.Maximum = Sorteios(Sorteios.Length - 1).Numero
            NudConcursoQuadrantes_Q.Value = Sorteios(Sorteios.Length - 1).Numero
            PanelConcursosQuadrantes_Q.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Resets every QuadN label to LightCyan, then paints SkyBlue the quadrants fully covered by
    ''' the draw at index Value-1.
    ''' </summary>
    Private Sub NudConcursoQuadrantes_Q_ValueChanged(sender As Object, e As EventArgs) Handles NudConcursoQuadrantes_Q.ValueChanged
        Try
            Dim TotQuad As Byte = 0
            For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                Dim LQN As New Label
                LQN = PanelQuadrantesNumeros.Controls("QuadN" & k)
                LQN.BackColor = Color.LightCyan
                TotQuad = 0
                For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                    If Array.IndexOf(Sorteios(NudConcursoQuadrantes_Q.Value - 1).Colonna, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                        TotQuad += 1
                    End If
                Next
                If TotQuad = 4 Then
                    LQN.BackColor = Color.SkyBlue
                End If
                PbQuadrantes.Refresh()
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Returns one explanatory line when the draw's complete-quadrant count has flag 0. It returns
    ''' an empty string when the count is accepted or the filter is off.
    ''' </summary>
    Public Function VerificaFiltriQuadrantesQuantidade(ColSorteio() As Byte) As String
        VerificaFiltriQuadrantesQuantidade = ""
        If Quadrantes.Ativo Then
            Dim TotaleQuadrantiNelSorteio As Byte = 0
            Dim Totale4 As Byte
            For k As Byte = 0 To Quadrantes.Numeros.Count - 1
                Totale4 = 0
                For k2 As Byte = 0 To Quadrantes.Numeros(k).Ar.Length - 1
                    If Array.IndexOf(ColSorteio, Quadrantes.Numeros(k).Ar(k2)) <> -1 Then
                        Totale4 += 1
                    End If
                Next
                If Totale4 = 4 Then
                    TotaleQuadrantiNelSorteio += 1
                End If
            Next
            If Quadrantes.Quad(TotaleQuadrantiNelSorteio) = 0 Then
                VerificaFiltriQuadrantesQuantidade &= "Quadrantes/Quantidade: Selecionados " & VerificaFiltri.QuantidadeFiltrosDaZero(Quadrantes.Quad) & " - No sorteio saiu " & TotaleQuadrantiNelSorteio & vbCrLf
            End If
        End If
    End Function
#End Region

#Region " GEOMETRICO_QUADRANTI_RIPETIZIONI QUALUNQUE POSIZIONE e QUANTIDADE "
    ''' <summary>
    ''' Restores the reference draw from SorteioDeReferenciaRep_QuadrantesRep. When that field is 0,
    ''' it seeds both the field and the spinner with the latest draw number.
    ''' </summary>
    Public Sub AssegnaNUDsorteioDeReferencia_Quadrantes_QualquerP()
        If Not IsNothing(Sorteios) Then
            NUDsorteioDeReferencia_QuadrantesRep.Minimum = 1
            NUDsorteioDeReferencia_QuadrantesRep.Maximum = Sorteios(Sorteios.Length - 1).Numero
            If SorteioDeReferenciaRep_QuadrantesRep = 0 Then
                NUDsorteioDeReferencia_QuadrantesRep.Value = Sorteios(Sorteios.Length - 1).Numero
                SorteioDeReferenciaRep_QuadrantesRep = Sorteios(Sorteios.Length - 1).Numero
            Else
                NUDsorteioDeReferencia_QuadrantesRep.Value = SorteioDeReferenciaRep_QuadrantesRep
            End If
            PanelNumSorteioQuadrantes_Repeticoes.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Creates one column per entry of QuadrantesRep_QualquerP.Repeticoes. Each column has a
    ''' caption label showing the index and, 25 units below it, a bordered clickable label named
    ''' LquadRepQP plus the index. All sizes and positions are scaled by FW and FH.
    ''' </summary>
    Public Sub DisegnaQuadrantes_Repeticoes_QualquerP()
        Dim lblx As Integer = 1
        Dim lbly As Integer = 1
        Dim lblL As Integer = 40
        Dim lblH As Integer = 25
        Dim lblM As Integer = 2
        For c As Byte = 0 To QuadrantesRep_QualquerP.Repeticoes.Length - 1
            Dim lblN As New Label
            lblN.Text = c
            lblN.TextAlign = ContentAlignment.MiddleCenter
            lblN.AutoSize = False
            lblN.Size = New Size(lblL * FW, lblH * FH)
            lblN.Location = New Point(lblx * FW, lbly * FH)
            PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls.Add(lblN)
            Dim La As New Label
            La.Name = "LquadRepQP" & c
            ' The index is stored in AccessibleName so the click handler can find its slot.
            La.AccessibleName = c
            La.TextAlign = ContentAlignment.MiddleCenter
            La.AutoSize = False
            La.Size = New Size(lblL * FW, lblH * FH)
            La.Location = New Point(lblx * FW, (lbly + lblH) * FH)
            La.BorderStyle = BorderStyle.FixedSingle
            AddHandler La.Click, AddressOf QuadranteRep_QualquerP_Click
            PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls.Add(La)
            ' Each column moves 42 units right, so columns start at x 1, 43, 85 and so on before
            ' scaling.
            lblx += lblL + lblM
        Next
        Dim PbFreccia As New PictureBox
        PbFreccia.Name = "FrecciaQuadRepQP"
        PbFreccia.Image = My.Resources.freccia
        PbFreccia.Size = New Size(lblL * FW, 16 * FH)
        PbFreccia.SizeMode = PictureBoxSizeMode.CenterImage
        PbFreccia.BorderStyle = BorderStyle.None
        PbFreccia.Cursor = Cursors.Hand
        ' After the loop, lblx points past the last column, so the hidden arrow sits to its right,
        ' at y 1 + 50 + 3 = 54 before scaling.
        PbFreccia.Location = New Point(lblx * FW, (lbly + lblH * 2 + 3) * FH)
        AddHandler PbFreccia.Click, AddressOf Pb_Click
        PbFreccia.Visible = False
        PanelQuadrantesFiltro_Repeticoes_QualquerP.Controls.Add(PbFreccia)
        AssegnaQuadrantesRep_QualquerP()
    End Sub
    ''' <summary>
    ''' Toggles the repetition flag of the clicked index the same way Quadrante_Click toggles
    ''' Quadrantes.Quad, and marks the settings as changed.
    ''' </summary>
    Public Sub QuadranteRep_QualquerP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nome As Byte = sender.AccessibleName
        If QuadrantesRep_QualquerP.Repeticoes(nome) > 0 Then
            QuadrantesRep_QualquerP.Repeticoes(nome) = 0
            sender.BackColor = Color.Bisque
        Else
            QuadrantesRep_QualquerP.Repeticoes(nome) = 1
            sender.BackColor = Color.Tomato
        End If
        SistemaModificatoLF = True
    End Sub
#End Region


End Class
