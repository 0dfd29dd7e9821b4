' Builds a grid on PanelAlgarismosDx where each row is a digit and each column a possible count of
' that digit in the two-digit numbers of a draw, then uses it both to show history and to filter
' combinations. DisegnaAlgarismosDX creates the labels named "Alga{row}_{column}" that every other
' method finds by name, so it must run before the fill, paint, click and hover code.
' AssegnaValoriAlgarismos and AssegnaValoriAlgarismos_Jalrania count digits over stored draws into
' a local histogram and write it into label texts and tooltips, while clicks toggle 0/1 cells in
' the form-level Algarismos selection. ControllaAlgarismos turns that selection into Attivo flags,
' which ElaboraAlgarismos and VerificaFiltriAlgarismos read to accept a combination or explain its
' rejection. ElaboraFiltroEstatisticasAlgarismos applies the separate FiltroEstAlgarismos pattern
' list.
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.Web.WebView2.WinForms
Imports System.Runtime.InteropServices.Marshal
Imports ICSharpCode.SharpZipLib
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch: one row of clickable labels per entry of
    ''' Algarismos.Algarismo, one column per cell of its Matrice, a header row of column indexes and
    ''' a hidden arrow picture box, then repaints the cells from the current selection. Any
    ''' exception goes to InviaEmailErrori instead of propagating.
    ''' </summary>
    Public Sub DisegnaAlgarismosDX()
        Try
            ' Disposing a control removes it from its parent's collection, so walking backwards
            ' keeps the remaining indexes valid.
            For I As Integer = PanelAlgarismosDx.Controls.Count - 1 To 0 Step -1
                PanelAlgarismosDx.Controls(I).Dispose()
            Next
            PanelAlgarismosDx.Controls.Clear()
            ' These are unscaled units; every size and position below is multiplied by FW or FH.
            ' The column step is Lar + Dis = 42 and the row step is Alt + Dis = 27.
            Dim Lar As Integer = 40
            Dim Alt As Integer = 25
            Dim Dis As Integer = 2
            Dim X As Integer = 0
            Dim Y As Integer = 0
            Dim MaxColonne As Integer = 0
            ' The first data row starts at 28, just below the header row drawn at Y = 0.
            Y = (Alt + 3)
            Dim Pb As PictureBox
            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                X = 0
                ' Rows may differ in length, so the widest row sets how many header labels are
                ' drawn.
                MaxColonne = Math.Max(MaxColonne, Algarismos.Algarismo(A).Matrice.Length)
                For B As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                    Dim L As New Label
                    L.AutoSize = False
                    L.Size = New System.Drawing.Size(Lar * FW, Alt * FH)
                    L.BorderStyle = BorderStyle.FixedSingle
                    L.TextAlign = ContentAlignment.MiddleCenter
                    L.Location = New Point(X * FW, Y * FH)
                    ' "Alga{row}_{column}" is the key every other method uses to find this label;
                    ' AccessibleName carries the same pair for the click and hover handlers to
                    ' parse.
                    L.Name = "Alga" + A.ToString + "_" + B.ToString
                    L.AccessibleName = A.ToString + "_" + B.ToString
                    L.BackColor = Color.Bisque
                    L.Font = New Font("Microsoft Sans Serif", 7 * FW, FontStyle.Regular)
                    L.Cursor = Cursors.Hand
                    AddHandler L.Click, New EventHandler(AddressOf LAlgarismos_Click)
                    PanelAlgarismosDx.Controls.Add(L)
                    X = X + (Lar + Dis)
                Next
                Y = Y + (Alt + Dis)
            Next
            'Mette gli Header 
            Y = 0
            X = 0
            ' After this loop X sits just right of the last header, which is where the arrow
            ' picture box goes.
            For D As Byte = 0 To MaxColonne - 1
                Dim LNum As New Label
                LNum.AutoSize = False
                LNum.Size = New Size(Lar * FW, Alt * FH)
                LNum.Text = Format(D, "")
                LNum.Location = New Point(X * FW, Y * FH)
                LNum.BackColor = Color.LightGray
                LNum.TextAlign = ContentAlignment.MiddleCenter
                PanelAlgarismosDx.Controls.Add(LNum)
                X = X + (Lar + Dis)
            Next
            Pb = New PictureBox
            Pb.Name = "FrecciaAlgarismos"
            Pb.Image = My.Resources.freccia
            Pb.Size = New System.Drawing.Size(Lar * FW, Alt * FH)
            Pb.SizeMode = PictureBoxSizeMode.CenterImage
            Pb.BorderStyle = BorderStyle.None
            Pb.Cursor = Cursors.Hand
            Pb.Location = New Point(X * FW, Y * FH)
            AddHandler Pb.Click, New EventHandler(AddressOf Pb_Click)
            ' The box stays hidden until a fill method stores the history text in its
            ' AccessibleDescription and shows it.
            Pb.Visible = False
            PanelAlgarismosDx.Controls.Add(Pb)
            LabelQuantidadeDeAlgarismos.Width = PanelAlgarismosDx.Width
            ' Restores the Tomato/Bisque colouring from the form-level selection onto the freshly
            ' created labels.
            AssegnaAlgarismos()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid from SorteiosJalrania and does nothing when that is Nothing. The local
    ''' Algarismos shadows the form-level field, so the histogram built here never touches the click
    ''' selections.
    ''' </summary>
    Public Sub AssegnaValoriAlgarismos_Jalrania()
        Dim Algarismos As TipoAlgarismos
        If Not IsNothing(SorteiosJalrania) Then
            Dim Avviso As String = "Algarismos dos ultimos " & UltimosConc & " concursos, ordenados" & vbCrLf &
                    "de 0 a 9." & vbCrLf & vbCrLf
            Dim Message As String = ""
            ' Reset Algarismos Labels
            Algarismos.Algarismo = New TipoAlgarismosMatrice(0 To 9) {}
            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                ' The upper bound comes from TrovaAlgarismoDaNumero. Matrice(Quanti) below needs
                ' it to be at least the largest count any draw yields, and the grid must have the
                ' same lengths, or the label lookup by name returns Nothing.
                ReDim Algarismos.Algarismo(A).Matrice(0 To TrovaAlgarismoDaNumero(A.ToString))
                For B As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                    Algarismos.Algarismo(A).Matrice(B) = 0
                    Dim L As New Label
                    L = PanelAlgarismosDx.Controls("Alga" + A.ToString + "_" + B.ToString)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next
            ' With no statistical filter entries, the filter checkbox is unchecked and disabled.
            If FiltroEstAlgarismos.ListaFiltro.Count = 0 Then
                CbAtivarFiltroEstAlgarismos.Checked = False
                CbAtivarFiltroEstAlgarismos.Enabled = False
            End If
            Dim Alg As String
            Dim Quanti As Byte
            For S As Integer = 0 To SorteiosJalrania.Length - 1
                Alg = ""
                For C As Byte = 0 To SorteiosJalrania(S).Colonna.Length - 1
                    ' Each number becomes two characters ("0#" pads 5 to "05"). For 1, 5, 10, 23
                    ' the string is "01051023", in which digit 0 appears 3 times and digit 1
                    ' twice.
                    Alg = Alg + Format(SorteiosJalrania(S).Colonna(C), ("0#"))
                Next
                'Stampa Ultimi Conc Quantitativo Alg
                If S + UltimosConc >= SorteiosJalrania.Length Then
                    ' Only the last UltimosConc draws go into the history text: with 100 draws and
                    ' UltimosConc 10, S runs from 90 to 99.
                    Message = Message + Format(SorteiosJalrania(S).Numero, "").PadLeft(4, " "c) + " - "
                End If
                For D As Byte = 0 To Algarismos.Algarismo.Length - 1
                    Quanti = 0
                    For E As Byte = 0 To Alg.Length - 1
                        ' Each character is compared with the digit's text, counting how often
                        ' digit D occurs in this draw.
                        If Alg(E) = Format(D, "") Then
                            Quanti = Quanti + 1
                        End If
                    Next
                    'Stampa Ultimi Conc Quantitativo Alg
                    If S + UltimosConc >= SorteiosJalrania.Length Then
                        Message = Message + Format(Quanti, "").PadLeft(4, " "c)
                    End If
                    ' Histogram cell (D, Quanti) counts the draws in which digit D appeared
                    ' exactly Quanti times.
                    Algarismos.Algarismo(D).Matrice(Quanti) += 1
                    ' The count from the most recent draw is marked in red on each row.
                    If S = SorteiosJalrania.Length - 1 Then
                        Dim L As New Label
                        L = PanelAlgarismosDx.Controls("Alga" + D.ToString + "_" + Format(Quanti, ""))
                        L.ForeColor = Color.Red
                    End If

                Next
                ' A separator is added for every draw, so the earlier, unprinted draws leave empty
                ' pieces that RemoveEmptyEntries drops.
                Message = Message + "|"
            Next

            ' Inserisce andamento Alg della relativa Clr (Avviso)
            Dim MSG() As String = Message.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
            ' The pieces are walked backwards so the newest draw is listed first.
            For M As Integer = MSG.Length - 1 To 0 Step -1
                Avviso = Avviso + MSG(M) + vbCrLf
            Next

            Dim Pb As New PictureBox
            Pb = PanelAlgarismosDx.Controls("FrecciaAlgarismos")
            ' The assembled history text lives on the arrow picture box, which becomes visible
            ' only once data exists.
            Pb.AccessibleDescription = Avviso
            Pb.Visible = True

            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                For B As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                    Dim L As New Label
                    L = PanelAlgarismosDx.Controls("Alga" + A.ToString + "_" + B.ToString)
                    ' The integer count is converted implicitly to text, and that text is fed back
                    ' to build the tooltip.
                    L.Text = Algarismos.Algarismo(A).Matrice(B)
                    L.AccessibleDescription = ScriveToolTipTextAlgarismos(A, B, L.Text)
                    ' Hovering shows the tooltip text in LabelDescrizioneAlgarismos, and leaving
                    ' clears it.
                    AddHandler L.MouseEnter, New EventHandler(AddressOf MouseSopraLabelAlgarismos_MouseEnter)
                    AddHandler L.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelAlgarismos_MouseLeave)
                Next
            Next
            ButtonFiltroEstAlgarismos.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Same as AssegnaValoriAlgarismos_Jalrania, but reading Sorteios.
    ''' </summary>
    Public Sub AssegnaValoriAlgarismos()
        Dim Algarismos As TipoAlgarismos
        If Not IsNothing(Sorteios) Then
            Dim Avviso As String = "Algarismos dos ultimos " & UltimosConc & " concursos, ordenados" & vbCrLf &
                    "de 0 a 9." & vbCrLf & vbCrLf
            Dim Message As String = ""
            ' Reset Algarismos Labels
            Algarismos.Algarismo = New TipoAlgarismosMatrice(0 To 9) {}
            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                ' The same sizing precondition as in the Jalrania variant holds: the cell count
                ' must cover every possible Quanti.
                ReDim Algarismos.Algarismo(A).Matrice(0 To TrovaAlgarismoDaNumero(A.ToString))
                For B As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                    Algarismos.Algarismo(A).Matrice(B) = 0
                    Dim L As New Label
                    L = PanelAlgarismosDx.Controls("Alga" + A.ToString + "_" + B.ToString)
                    L.Text = ""
                    L.ForeColor = Color.Black
                Next
            Next
            If FiltroEstAlgarismos.ListaFiltro.Count = 0 Then
                CbAtivarFiltroEstAlgarismos.Checked = False
                CbAtivarFiltroEstAlgarismos.Enabled = False
            End If
            Dim Alg As String
            Dim Risultato As String

            Dim Quanti As Byte
            For S As Integer = 0 To Sorteios.Length - 1
                Alg = ""
                For C As Byte = 0 To Sorteios(S).Colonna.Length - 1
                    Alg = Alg + Format(Sorteios(S).Colonna(C), ("0#"))
                Next
                'Stampa Ultimi Conc Quantitativo Alg
                If S + UltimosConc >= Sorteios.Length Then
                    Message = Message + Format(Sorteios(S).Numero, "").PadLeft(4, " "c) + " - "
                End If
                Risultato = ""
                For D As Byte = 0 To Algarismos.Algarismo.Length - 1
                    Quanti = 0
                    For E As Byte = 0 To Alg.Length - 1
                        If Alg(E) = Format(D, "") Then
                            Quanti = Quanti + 1
                        End If
                    Next
                    Risultato = Risultato & Quanti & "" & "-"
                    'Stampa Ultimi Conc Quantitativo Alg
                    If S + UltimosConc >= Sorteios.Length Then
                        Message = Message + Format(Quanti, "").PadLeft(4, " "c)
                    End If
                    ' The local histogram is indexed by the digit count, exactly as in the
                    ' Jalrania variant.
                    Algarismos.Algarismo(D).Matrice(Quanti) += 1
                    If S = Sorteios.Length - 1 Then
                        Dim L As New Label
                        L = PanelAlgarismosDx.Controls("Alga" + D.ToString + "_" + Format(Quanti, ""))
                        L.ForeColor = Color.Red
                    End If

                Next
                Message = Message + "|"
            Next

            ' Inserisce andamento Alg della relativa Clr (Avviso)
            Dim MSG() As String = Message.Split(New String() {"|"}, StringSplitOptions.RemoveEmptyEntries)
            For M As Integer = MSG.Length - 1 To 0 Step -1
                Avviso = Avviso + MSG(M) + vbCrLf
            Next

            Dim Pb As New PictureBox
            Pb = PanelAlgarismosDx.Controls("FrecciaAlgarismos")
            Pb.AccessibleDescription = Avviso
            Pb.Visible = True

            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                For B As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                    Dim L As New Label
                    L = PanelAlgarismosDx.Controls("Alga" + A.ToString + "_" + B.ToString)
                    L.Text = Algarismos.Algarismo(A).Matrice(B)
                    L.AccessibleDescription = ScriveToolTipTextAlgarismos(A, B, L.Text)
                    AddHandler L.MouseEnter, New EventHandler(AddressOf MouseSopraLabelAlgarismos_MouseEnter)
                    AddHandler L.MouseLeave, New EventHandler(AddressOf MouseEsceDaLabelAlgarismos_MouseLeave)
                Next
            Next
            ButtonFiltroEstAlgarismos.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the Attivo flags from the form-level selection: a digit row is active when any of
    ''' its cells is 1, and the whole filter is active when any row is. The overall flag is also
    ''' returned. ElaboraAlgarismos and VerificaFiltriAlgarismos read these flags, so this must run
    ''' after the selection changes.
    ''' </summary>
    Public Function ControllaAlgarismos() As Boolean
        ControllaAlgarismos = False
        Algarismos.Attivo = False
        For B As Byte = 0 To Algarismos.Algarismo.Length - 1
            Algarismos.Algarismo(B).Attivo = False
            For C As Byte = 0 To Algarismos.Algarismo(B).Matrice.Length - 1
                If Algarismos.Algarismo(B).Matrice(C) = 1 Then
                    Algarismos.Attivo = True
                    Algarismos.Algarismo(B).Attivo = True
                    ControllaAlgarismos = True
                End If
            Next
        Next
    End Function
    ''' <summary>
    ''' Accepts Col when the filter is inactive. Otherwise every active digit must occur in the
    ''' two-digit text of Col a number of times whose cell is selected. Example: if digit 3 has only
    ''' counts 1 and 2 selected, a combination with no 3 is rejected because Matrice(0) is 0.
    ''' Unselected rows are ignored.
    ''' </summary>
    Public Function ElaboraAlgarismos(ByVal Col() As Byte) As Boolean
        If Algarismos.Attivo = True Then
            ElaboraAlgarismos = True
            Dim Sorteio As String = ""
            For S As Byte = 0 To Col.Length - 1 'Trasforma colonna in stringa es "2";"4"....
                Sorteio = Sorteio & Format(Col(S), "0#")
            Next
            Dim Quant As Integer
            For B As Byte = 0 To Algarismos.Algarismo.Length - 1
                If Algarismos.Algarismo(B).Attivo = True Then
                    Quant = 0
                    For C As Byte = 0 To Sorteio.Length - 1
                        If Sorteio(C) = Format(B, "") Then
                            Quant = Quant + 1
                        End If
                    Next
                    ' The first failing digit decides the result and the remaining digits are
                    ' skipped; Quant must stay within the Matrice bounds.
                    If Algarismos.Algarismo(B).Matrice(Quant) = 0 Then
                        ElaboraAlgarismos = False
                        Exit For
                    End If
                End If
            Next
        Else
            ElaboraAlgarismos = True
        End If
    End Function
    Public Sub MouseEsceDaLabelAlgarismos_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneAlgarismos.Text = ""
    End Sub
    ''' <summary>
    ''' Parses "row_column" from the hovered label's AccessibleName, finds the label by name and
    ''' shows its tooltip text.
    ''' </summary>
    Public Sub MouseSopraLabelAlgarismos_MouseEnter(sender As Object, e As EventArgs)
        Dim Coord = sender.AccessibleName.Split("_")
        Dim N1 As Byte = Val(Coord(0))
        Dim N2 As Byte = Val(Coord(1))
        Dim L As New Label
        L = PanelAlgarismosDx.Controls("Alga" & N1.ToString & "_" & N2.ToString)
        LabelDescrizioneAlgarismos.Text = L.AccessibleDescription
    End Sub
    ''' <summary>
    ''' Builds the tooltip for row A and column M, where V is the number of draws in that cell. For
    ''' A=3, M=2, V="5" it returns "   Em 5 concursos teve 2 algarismos 3", while V "" or "0" gives
    ''' the "nenhum concurso" form. Singular or plural follows V for "concurso" and M for
    ''' "algarismo".
    ''' </summary>
    Public Function ScriveToolTipTextAlgarismos(A As Byte, M As Byte, V As String) As String
        ScriveToolTipTextAlgarismos = ""
        Dim STR As String = ""
        Dim Ln As Integer
        If V = "" Then
            Ln = 0
        Else
            ' Val returns 0 for non-numeric text, which also falls into the "nenhum" branch.
            Ln = Val(V)
        End If
        If Ln = 1 Then
            STR = "concurso"
        Else
            STR = "concursos"
        End If
        Dim Algarismi As String
        If M = 1 Then
            Algarismi = " algarismo "
        Else
            Algarismi = " algarismos "
        End If
        If Ln > 0 Then
            ScriveToolTipTextAlgarismos = "   Em " & V & " " & STR & " teve " & M & Algarismi & A

        Else
            ScriveToolTipTextAlgarismos = "   Em nenhum concurso teve " & M & Algarismi & A
        End If
    End Function
    ''' <summary>
    ''' Paints each cell from the form-level selection: a value of 1 is Tomato and anything else is
    ''' Bisque. The labels must already exist.
    ''' </summary>
    Public Sub AssegnaAlgarismos()
        For B As Byte = 0 To Algarismos.Algarismo.Length - 1
            For C As Byte = 0 To Algarismos.Algarismo(B).Matrice.Length - 1
                Dim L As New Label
                L = PanelAlgarismosDx.Controls("Alga" + B.ToString + "_" + C.ToString)
                If Algarismos.Algarismo(B).Matrice(C) = 1 Then
                    L.BackColor = Color.Tomato
                Else
                    L.BackColor = Color.Bisque
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Toggles the clicked cell between 0 and 1 in the form-level selection and recolours it; any
    ''' value other than 0 becomes 0.
    ''' </summary>
    Public Sub LAlgarismos_Click(sender As Object, e As EventArgs)
        Dim Coord = sender.AccessibleName.Split("_")
        Dim N1 As Byte = Val(Coord(0))
        Dim N2 As Byte = Val(Coord(1))
        Dim L As New Label
        L = PanelAlgarismosDx.Controls("Alga" + N1.ToString + "_" + N2.ToString)
        If Algarismos.Algarismo(N1).Matrice(N2) = 0 Then
            Algarismos.Algarismo(N1).Matrice(N2) = 1
            L.BackColor = Color.Tomato
        Else
            Algarismos.Algarismo(N1).Matrice(N2) = 0
            L.BackColor = Color.Bisque
        End If
        ' Flags the system as modified and lets M_AsteriscoTabControls re-evaluate the
        ' digit-quantity state.
        SistemaModificatoLF = True
        M_AsteriscoTabControls.M_ControllaAlgarismosQuantidade()
    End Sub
    ''' <summary>
    ''' Runs the same test as ElaboraAlgarismos, but instead of stopping at the first failure it
    ''' returns one line per failing active digit. For digit 4 with counts 0 and 1 selected and a
    ''' draw with two 4s, the line is "Algarismos: Algarismo (4): Selecionados 0, 1 - No sorteio
    ''' saiu 2". An empty string means the draw passes or the filter is off.
    ''' </summary>
    Public Function VerificaFiltriAlgarismos(ColSorteio() As Byte) As String
        Dim ConcFiltrati As String
        ConcFiltrati = ""
        'Algarismi 
        If Algarismos.Attivo = True Then
            Dim SorteioAlg As String = ""
            For S As Byte = 0 To ColSorteio.Length - 1 'Trasforma colonna in stringa es "2;4....."
                SorteioAlg = SorteioAlg & Format(ColSorteio(S), "0#")
            Next
            Dim Quant As Integer
            For A As Byte = 0 To Algarismos.Algarismo.Length - 1
                If Algarismos.Algarismo(A).Attivo = True Then
                    Quant = 0
                    For B As Byte = 0 To SorteioAlg.Length - 1
                        If SorteioAlg(B) = Format(A, "") Then
                            Quant += 1
                        End If
                    Next
                    If Algarismos.Algarismo(A).Matrice(Quant) = 0 Then
                        Dim Stringa As String = ""
                        ' Collects the selected counts for this digit, separated by commas, to
                        ' show what would have been accepted.
                        For R As Byte = 0 To Algarismos.Algarismo(A).Matrice.Length - 1
                            If Algarismos.Algarismo(A).Matrice(R) = 1 Then
                                If Stringa <> "" Then
                                    Stringa = Stringa & ", "
                                End If
                                Stringa = Stringa & Format(R, "")
                            End If
                        Next
                        ConcFiltrati = ConcFiltrati & "Algarismos: Algarismo (" & A & "): " &
                                "Selecionados " & Stringa & " - No sorteio saiu " & Quant & vbCrLf
                    End If
                End If
            Next

        End If

        Return ConcFiltrati
    End Function
    ''' <summary>
    ''' Applies FiltroEstAlgarismos only when its checkbox is ticked. The draw is reduced to
    ''' per-digit counts joined with dashes; for 1, 5, 10, 23 over ten digits this gives
    ''' "3-2-1-1-0-1-0-0-0-0".
    ''' </summary>
    Public Function ElaboraFiltroEstatisticasAlgarismos(ByVal Col() As Byte) As Boolean
        'E' Vera cosi' proprio i concorsi nn ci sono, quindi stampera' tutte le combinazioni
        ElaboraFiltroEstatisticasAlgarismos = True
        If CbAtivarFiltroEstAlgarismos.Checked = True Then
            Dim Sorteio As String = ""
            For S As Byte = 0 To Col.Length - 1 'Trasforma colonna in stringa es "2";"4"....
                Sorteio = Sorteio & Format(Col(S), "0#")
            Next
            Dim Estrazione As String
            Estrazione = ""
            Dim Quant As Integer
            For B As Byte = 0 To Algarismos.Algarismo.Length - 1
                Quant = 0
                For C As Byte = 0 To Sorteio.Length - 1
                    If Sorteio(C) = Format(B, "") Then
                        Quant = Quant + 1
                    End If
                Next
                Estrazione = Estrazione & Quant
                If B < Algarismos.Algarismo.Length - 1 Then
                    Estrazione = Estrazione & "-"
                End If
            Next
            ' Rejects only when the pattern matches an entry whose Selecionado is 0; patterns
            ' missing from the list pass.
            For I As Integer = 0 To FiltroEstAlgarismos.ListaFiltro.Count - 1
                If FiltroEstAlgarismos.ListaFiltro(I).StringaEst = Estrazione AndAlso
                    FiltroEstAlgarismos.ListaFiltro(I).Selecionado = 0 Then
                    ElaboraFiltroEstatisticasAlgarismos = False
                    Exit For
                End If
            Next
        End If
    End Function
End Class
