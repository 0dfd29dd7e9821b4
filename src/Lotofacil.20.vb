' Handles two bet filters built from the decimal digits of a draw's numbers: one counts how often
' each digit 0–9 appears, the other adds all the digits together. For the digit counts,
' CreaFiltroEstAlgarismos turns past draws into count strings for the statistics dialog, the
' button handler stores the dialog's result in FiltroEstAlgarismos, SalvaFiltroEstAlgarismos and
' CaricaFiltroEstAlgarismos write and read it in one fixed line order, and
' VerificaFiltriFiltroEstAlgarismos builds the same string for a bet and compares it. For the
' digit sums, DisegnaAlgSomas creates one clickable box per possible sum, AssegnaAlgSomas greys
' out sums the current bet size cannot reach, AssegnaValoriAlgSomas_Jalrania fills the boxes with
' how often each sum occurred, and ElaboraAlgSomas tests a set of numbers against the selected
' sums. Boxes are found again by the name "AlgSM" plus their slot index, so DisegnaAlgSomas must
' run before the other sum methods.
Imports System.IO

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-sum tallies built by AssegnaValoriAlgSomas_Jalrania: entry k counts draws whose digit
    ''' sum equals k + AlgSomas.GamaMax.Inicio. The array is recreated with 70 entries on each call,
    ''' so earlier counts never carry over.
    ''' </summary>
    Private ArAlgSomas() As TipoArAlgSomas

#Region "Filtro Est Algarismos"
    ''' <summary>
    ''' Walks the draws from SorF down to SorI, reading SorteiosJalrania when
    ''' EstatisticaJalraniaAttiva is set and Sorteios otherwise. Each draw becomes a ten-part
    ''' digit-count string, which goes with the draw's number to
    ''' BoxFiltroEstatisticas.VerificaFiltroEstGeral.
    ''' </summary>
    Public Sub CreaFiltroEstAlgarismos(SorI As Integer, SorF As Integer)
        Dim StrAlg As String
        Dim Quantita As Byte
        Dim StrQuantita As String
        Dim SorT() As TipoSorteios

        If EstatisticaJalraniaAttiva = True Then
            SorT = SorteiosJalrania
        Else
            SorT = Sorteios
        End If

        Dim Algaris As TipoAlgarismos
        Algaris.Algarismo = New TipoAlgarismosMatrice(9) {}

        Dim i1 As Integer = 0

        For i As Integer = SorF To SorI Step -1
            ' i1 counts draws already processed, and the progress bar only moves when the draw
            ' index is a multiple of 10, cutting UI updates to a tenth.
            If i Mod 10 = 0 Then
                BoxFiltroEstatisticas.Barra.Value = i1
            End If
            i1 += 1
            StrAlg = ""
            'Rappresenta algarismos estratti nel sorteio
            For i6 As Byte = 0 To SorT(i).Colonna.Length - 1
                ' Every number is padded to two digits, so single-digit numbers add a leading 0;
                ' for 15 numbers the string has 30 characters and the ten counts add up to 30.
                StrAlg &= Format(SorT(i).Colonna(i6), "0#")
            Next
            StrQuantita = ""

            ' Example: numbers 3 and 12 give "0312", so digits 0, 1, 2 and 3 each appear once and
            ' the result is "1-1-1-1-0-0-0-0-0-0", joined by "-" with no trailing dash.
            ' Algaris.Algarismo has upper bound 9, so ten digits are covered.
            For j As Byte = 0 To Algaris.Algarismo.Length - 1
                Quantita = 0
                'Conto algarismos
                For j1 As Byte = 0 To StrAlg.Length - 1
                    ' Compares one character with the text of j, so j stands for the characters
                    ' "0" to "9".
                    If StrAlg(j1) = Format(j, "") Then
                        Quantita += 1
                    End If
                Next

                StrQuantita &= Quantita
                If j < Algaris.Algarismo.Length - 1 Then
                    StrQuantita &= "-"
                End If
            Next
            BoxFiltroEstatisticas.VerificaFiltroEstGeral(StrQuantita, SorT(i).Numero)
        Next
    End Sub

    ''' <summary>
    ''' Hands FiltroEstAlgarismos to the dialog through the shared ListaFiltrosEstGeral and copies
    ''' it back only when the dialog returns OK and has not set its name property to "abort".
    ''' </summary>
    Private Sub ButtonFiltroEstAlgarismos_Click(sender As Object, e As EventArgs) Handles ButtonFiltroEstAlgarismos.Click
        ListaFiltrosEstGeral = FiltroEstAlgarismos
        BoxFiltroEstatisticas.PropertyNomeFiltro = "Quantidade de algarismos"
        If BoxFiltroEstatisticas.ShowDialog() = System.Windows.Forms.DialogResult.OK And BoxFiltroEstatisticas.PropertyNomeFiltro <> "abort" Then
            FiltroEstAlgarismos = ListaFiltrosEstGeral

            ' An accepted list with no entries leaves Ativa and the checkbox as they were.
            If FiltroEstAlgarismos.ListaFiltro.Count > 0 Then
                FiltroEstAlgarismos.Ativa = True
                CbAtivarFiltroEstAlgarismos.Enabled = True
                CbAtivarFiltroEstAlgarismos.Checked = True
            End If

        Else
            ' Cancel or abort discards the whole filter: the draw range goes to -1 and entries are
            ' cleared, the same empty state CaricaFiltroEstAlgarismos starts from.
            FiltroEstAlgarismos.Ativa = False
            CbAtivarFiltroEstAlgarismos.Enabled = False
            CbAtivarFiltroEstAlgarismos.Checked = False
            FiltroEstAlgarismos.SorteioInicio = -1
            FiltroEstAlgarismos.SorteioFim = -1
            FiltroEstAlgarismos.ListaFiltro.Clear()

        End If

        BoxFiltroEstatisticas.Dispose()
    End Sub

    Private Sub CbAtivarFiltroEstAlgarismos_CheckedChanged(sender As Object, e As EventArgs) Handles CbAtivarFiltroEstAlgarismos.CheckedChanged
        FiltroEstAlgarismos.Ativa = sender.Checked
        M_AsteriscoTabControls.M_ControllaAlgarismosQuantidade()
    End Sub

    ''' <summary>
    ''' Reports only the Ativa flag; it does not check whether any entries exist.
    ''' </summary>
    Public Function ControllaFiltroEstAlgarismos() As Boolean
        Dim ret As Boolean
        If FiltroEstAlgarismos.Ativa = True Then
            ret = True
        Else
            ret = False
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Record layout, read back in the same order by CaricaFiltroEstAlgarismos: header
    ''' "EstAlgarismos", entry count, and for a nonzero count the Ativa flag, start draw, end draw,
    ''' then one line per entry. Changing the order here breaks loading unless the loader changes
    ''' too.
    ''' </summary>
    Public Sub SalvaFiltroEstAlgarismos(SW As StreamWriter)
        SW.WriteLine("EstAlgarismos")
        SW.WriteLine(FiltroEstAlgarismos.ListaFiltro.Count)

        If FiltroEstAlgarismos.ListaFiltro.Count > 0 Then
            SW.WriteLine(FiltroEstAlgarismos.Ativa)
            SW.WriteLine(FiltroEstAlgarismos.SorteioInicio)
            SW.WriteLine(FiltroEstAlgarismos.SorteioFim)

            Dim StSS As String

            For L As Integer = 0 To FiltroEstAlgarismos.ListaFiltro.Count - 1
                StSS = ""
                'Quantità algarismo
                StSS &= FiltroEstAlgarismos.ListaFiltro(L).Quantidade & "|"

                ' Entry lines look like "Quantidade|Selecionado&StringaEst&n1|n2|...": "&"
                ' separates the three fields and "|" works inside the first and last, which holds
                ' because StringaEst contains only digits and "-".
                StSS &= FiltroEstAlgarismos.ListaFiltro(L).Selecionado & "&"

                StSS &= FiltroEstAlgarismos.ListaFiltro(L).StringaEst & "&"

                ' Draw numbers are joined by "|" with no trailing separator.
                For k As Integer = 0 To FiltroEstAlgarismos.ListaFiltro(L).ListaSorteios.Count - 1
                    StSS &= FiltroEstAlgarismos.ListaFiltro(L).ListaSorteios(k)
                    If k < FiltroEstAlgarismos.ListaFiltro(L).ListaSorteios.Count - 1 Then StSS &= "|"
                Next
                SW.WriteLine(StSS)
            Next

        End If
    End Sub

    ''' <summary>
    ''' Always clears the filter first, so a file with VerFile below 55 or a zero count leaves it
    ''' empty and unchecked. From version 55 on it reads the record written by
    ''' SalvaFiltroEstAlgarismos line by line, passing the header and count through AdicionaSS1 into
    ''' SS1.
    ''' </summary>
    Public Sub CaricaFiltroEstAlgarismos(ByRef SR As StreamReader, VerFile As Integer, ByRef SS1 As String)
        FiltroEstAlgarismos.Ativa = False
        CbAtivarFiltroEstAlgarismos.Checked = False
        CbAtivarFiltroEstAlgarismos.Enabled = False
        FiltroEstAlgarismos.SorteioInicio = -1
        FiltroEstAlgarismos.SorteioFim = -1
        FiltroEstAlgarismos.ListaFiltro.Clear()

        If VerFile >= 55 Then
            'Spaziatore
            Dim St As String = SR.ReadLine()
            SS1 &= AdicionaSS1(St)

            ' Val gives 0 for a non-numeric line, which skips all entries.
            Dim ct As Integer = Val(SR.ReadLine())
            SS1 &= AdicionaSS1(Format(ct, ""))

            If ct > 0 Then
                ' The line holds the Boolean text written by the saver, converted implicitly to
                ' Boolean.
                FiltroEstAlgarismos.Ativa = SR.ReadLine()
                CbAtivarFiltroEstAlgarismos.Checked = FiltroEstAlgarismos.Ativa
                CbAtivarFiltroEstAlgarismos.Enabled = True

                FiltroEstAlgarismos.SorteioInicio = Val(SR.ReadLine())
                FiltroEstAlgarismos.SorteioFim = Val(SR.ReadLine())

                For x As Integer = 0 To ct - 1

                    St = SR.ReadLine()

                    ' Ar(0) holds "Quantidade|Selecionado", Ar(1) the count string and Ar(2) the
                    ' "|"-separated draw numbers.
                    Dim Ar() As String = St.Split("&")

                    Dim ArQuantitaPairis() As String = Ar(0).Split("|")

                    'FEQ Quantidade de algarismos
                    Dim SaveFEQ As New TipoFiltroEstatisticas
                    SaveFEQ.Quantidade = Val(ArQuantitaPairis(0))
                    SaveFEQ.Selecionado = Val(ArQuantitaPairis(1))
                    SaveFEQ.StringaEst = Ar(1)

                    SaveFEQ.ListaSorteios = New List(Of Integer)
                    Dim ArSorteios() As String = Ar(2).Split("|")
                    For S As Integer = 0 To ArSorteios.Length - 1
                        SaveFEQ.ListaSorteios.Add(Val(ArSorteios(S)))
                    Next
                    FiltroEstAlgarismos.ListaFiltro.Add(SaveFEQ)
                Next

                'Controllo forma filtro estatistiche
                If ControlarFiltroEst(FiltroEstAlgarismos) = False Then
                    ' When ControlarFiltroEst rejects the loaded entries, the filter returns to
                    ' the same empty state as at the start.
                    FiltroEstAlgarismos.Ativa = False
                    CbAtivarFiltroEstAlgarismos.Checked = False
                    CbAtivarFiltroEstAlgarismos.Enabled = False
                    FiltroEstAlgarismos.SorteioInicio = -1
                    FiltroEstAlgarismos.SorteioFim = -1
                    FiltroEstAlgarismos.ListaFiltro.Clear()
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Returns an empty string when ColSorteio passes, otherwise a message naming the reason. A
    ''' contest number inside SorteioInicio..SorteioFim is rejected outright, with no digit check.
    ''' </summary>
    Public Function VerificaFiltriFiltroEstAlgarismos(ConcN As Integer, ColSorteio() As Byte) As String
        Dim Ritorno As String = ""
        If FiltroEstAlgarismos.Ativa = True Then
            'Controllo compresione concorsi filtro estatistiche
            If ConcN >= FiltroEstAlgarismos.SorteioInicio And ConcN <= FiltroEstAlgarismos.SorteioFim Then
                Ritorno = "Filtro Estatísticas Algarismos: O concurso que está sendo verificado está entre os concursos de inicio e fim." & vbCrLf
                Return Ritorno
            Else

                ' Builds the digit-count string the same way as CreaFiltroEstAlgarismos, so it can
                ' equal a stored StringaEst.
                Dim SalvaSorteio As String = ""
                For j As Byte = 0 To ColSorteio.Length - 1
                    SalvaSorteio &= Format(ColSorteio(j), "0#")
                Next
                Dim RappresentaEst As String = ""
                Dim ret As Integer
                Dim StrQuantita As String
                ' The string only has ten parts, and so can only match stored ones, if
                ' Algarismos.Algarismo has ten entries.
                For j As Byte = 0 To Algarismos.Algarismo.Length - 1
                    ret = 0
                    For j2 As Byte = 0 To SalvaSorteio.Length - 1
                        If SalvaSorteio(j2) = Format(j, "") Then
                            ret = ret + 1
                        End If
                    Next
                    StrQuantita = CStr(ret)
                    RappresentaEst &= StrQuantita
                    If j < Algarismos.Algarismo.Length - 1 Then
                        RappresentaEst &= "-"
                    End If
                Next

                ' Only entries with Selecionado 0 reject; each match overwrites Ritorno, so the
                ' message names the last matching entry and the first draw in its ListaSorteios.
                For j2 As Integer = 0 To FiltroEstAlgarismos.ListaFiltro.Count - 1
                    If FiltroEstAlgarismos.ListaFiltro(j2).StringaEst = RappresentaEst AndAlso FiltroEstAlgarismos.ListaFiltro(j2).Selecionado = 0 Then
                        Dim strSorteio As String = Format(FiltroEstAlgarismos.ListaFiltro(j2).ListaSorteios(0))
                        Ritorno = "Filtro Estatísticas Algarismos: Combinação " & RappresentaEst & ", saiu no sorteio " & strSorteio & " - Combinação não selecionada." & vbCrLf
                    End If
                Next
            End If
        End If

        Return Ritorno
    End Function

    ''' <summary>
    ''' Enables the group only for 15-number bets; any other size also unchecks and deactivates the
    ''' filter, so VerificaFiltriFiltroEstAlgarismos stops applying it.
    ''' </summary>
    Public Sub AssegnaDaDezJogoGbFiltroEstAlgarismos()
        If DezJogo = 15 Then
            GbFiltroEstAlgarismos.Enabled = True
        Else
            GbFiltroEstAlgarismos.Enabled = False
            CbAtivarFiltroEstAlgarismos.Checked = False
            FiltroEstAlgarismos.Ativa = False
        End If
    End Sub

    ''' <summary>
    ''' After statistics load the edit button is enabled, but the checkbox is disabled when there
    ''' are no entries to activate.
    ''' </summary>
    Public Sub AssegnaDaEstatisticaCarregadaEstAlgarismos()
        If FiltroEstAlgarismos.ListaFiltro.Count = 0 Then
            CbAtivarFiltroEstAlgarismos.Checked = False
            CbAtivarFiltroEstAlgarismos.Enabled = False
        End If
        ButtonFiltroEstAlgarismos.Enabled = True
    End Sub

#End Region
#Region "Algarismi Somme"
    ''' <summary>
    ''' Creates the arrow and, for every slot of AlgSomas.AlgSomas, a caption with the sum value and
    ''' a bordered box named "AlgSM" plus the index, which is also kept in AccessibleName. Positions
    ''' are counted in unscaled units and multiplied by FW and FH when placed.
    ''' </summary>
    Public Sub DisegnaAlgSomas()
        Dim VCoord As Integer = 10
        Dim HCoord As Integer = VCoord
        Dim VRelAlgSomas As Integer = 1
        Dim HRelAlgSomas As Integer = 40
        Dim HRelBot As Integer = 22
        Dim VRelAlgSomeNum As Integer = 16
        Dim VRelSuss As Integer = 3
        Dim StrNum As Integer

        Dim FrecciaAct As New PictureBox
        FrecciaAct.Name = "FrecciaAlgSomas"
        FrecciaAct.Image = My.Resources.freccia
        FrecciaAct.SizeMode = PictureBoxSizeMode.AutoSize
        FrecciaAct.BorderStyle = BorderStyle.None
        FrecciaAct.Cursor = Cursors.Hand
        FrecciaAct.Location = New Point(100 * FW, 143 * FH)
        AddHandler FrecciaAct.Click, AddressOf BoxEst_Click

        ' The arrow stays hidden until AssegnaValoriAlgSomas_Jalrania has loaded the statistics
        ' text.
        FrecciaAct.Visible = False
        PanelAlgSomasGeral.Controls.Add(FrecciaAct)

        For i As Integer = 0 To AlgSomas.AlgSomas.Length - 1

            Dim PlaceNum As New Label
            ' Slot i stands for digit sum i + AlgSomas.GamaMax.Inicio; the same offset maps sums
            ' back to slots in the other methods.
            StrNum = i + AlgSomas.GamaMax.Inicio
            PlaceNum.Text = StrNum
            PlaceNum.TextAlign = ContentAlignment.MiddleCenter
            PlaceNum.Font = New Font("arial", 9 * FW, FontStyle.Regular, GraphicsUnit.Pixel)
            PlaceNum.Size = New Size(HRelAlgSomas * FW, VRelAlgSomeNum * FH)
            PlaceNum.Location = New Point(HCoord * FW, VRelAlgSomas * FH)
            PanelAlgSomas.Controls.Add(PlaceNum)

            Dim Bott As New Label
            Bott.AccessibleName = i
            Bott.Name = "AlgSM" & i
            Bott.ImageAlign = ContentAlignment.MiddleCenter
            Bott.TextAlign = ContentAlignment.MiddleCenter
            Bott.Font = New Font("arial", 10 * FW, FontStyle.Bold, GraphicsUnit.Pixel)
            Bott.ForeColor = Color.Blue
            Bott.BorderStyle = BorderStyle.FixedSingle
            Bott.Location = New Point(HCoord * FW, (VRelAlgSomas + VRelAlgSomeNum) * FH)
            Bott.Size = New Size(HRelAlgSomas * FW, HRelBot * FH)
            PanelAlgSomas.Controls.Add(Bott)

            ' Each column advances 43 units (40 wide plus 3 gap). After indices 19, 39 … 159 the
            ' row returns to x = 10 and moves down 47 units (22 + 16 + 3×3), giving rows of 20;
            ' any slot after 159 keeps extending the ninth row.
            HCoord += HRelAlgSomas + VRelSuss
            Select Case i
                Case 19, 39, 59, 79, 99, 119, 139, 159
                    HCoord = VCoord
                    VRelAlgSomas += HRelBot + VRelAlgSomeNum + VRelSuss * 3
            End Select
        Next
        ' Colors and wires the boxes right away, which needs them to exist under their "AlgSM"
        ' names.
        AssegnaAlgSomas()
    End Sub

    ''' <summary>
    ''' Adds every decimal digit of every number, e.g. {3, 12, 25} gives 3+1+2+2+5 = 13, and returns
    ''' True only when that sum's slot holds exactly 1. The sum must lie within the GamaMax range,
    ''' or the index falls outside the array.
    ''' </summary>
    Public Function ElaboraAlgSomas(Col() As Byte) As Boolean
        Dim ret As Boolean = False
        Dim SumCol As Integer = 0
        For j As Byte = 0 To Col.Length - 1
            Dim str As String = Format(Col(j), "")
            For j1 As Byte = 0 To str.Length - 1
                SumCol = SumCol + Val(str(j1))
            Next
        Next

        Dim relElab As Integer = SumCol - AlgSomas.GamaMax.Inicio
        If AlgSomas.AlgSomas(SumCol - AlgSomas.GamaMax.Inicio) = 1 Then ret = True
        Return ret
    End Function

    ''' <summary>
    ''' Recomputes AlgSomas.Ativo from scratch: True when any slot is nonzero, False when all are 0.
    ''' </summary>
    Public Function ControllaAlgSomme() As Boolean
        Dim ret As Boolean = False
        AlgSomas.Ativo = False
        For i As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            If AlgSomas.AlgSomas(i) > 0 Then
                AlgSomas.Ativo = True
                ret = True
            End If
        Next
        Return ret
    End Function

    ''' <summary>
    ''' Adds the digit sums of nonzero ArrayDezLF entries from the start of the array and returns
    ''' once qt + 1 equals DezJogo; with fewer nonzero entries it returns the total of all of them.
    ''' </summary>
    Public Function CalcolaMinAlgSomme() As Integer
        Dim qt As Byte = 0

        Dim SumMin As Integer = 0
        Dim Strnum As String
        For i As Byte = 0 To ArrayDezLF.Length - 1
            If ArrayDezLF(i) > 0 Then
                Strnum = Format(ArrayDezLF(i), "")
                For j As Byte = 0 To Strnum.Length - 1
                    SumMin += Val(Strnum(j))
                Next
                qt += 1
                If qt + 1 = DezJogo Then
                    Return SumMin
                End If
            End If
        Next
        Return SumMin
    End Function

    ''' <summary>
    ''' Same walk as CalcolaMinAlgSomme from the last entry back; i is Integer because a Byte
    ''' counter would overflow when the descending loop steps past 0.
    ''' </summary>
    Public Function CalcolaMaxAlgSomme() As Integer
        Dim qt As Byte = 0

        Dim SumMax As Integer = 0
        Dim StrNum As String
        For i As Integer = ArrayDezLF.Length - 1 To 0 Step -1
            If ArrayDezLF(i) > 0 Then
                StrNum = Format(ArrayDezLF(i), "")
                For j As Byte = 0 To StrNum.Length - 1
                    SumMax += Val(StrNum(j))
                Next
                qt += 1
                If qt + 1 = DezJogo Then
                    Return SumMax
                End If
            End If
        Next
        Return SumMax
    End Function

    Public Sub AssegnaAlgSomas()
        ' Gama is indexed by DezJogo − 15, so the bet size must be at least 15, one range per
        ' size.
        LabelAlgSomasMinMax.Text = "Jogando com " & DezJogo & " dezenas por aposta, as somas que será possível alcançar serão: mínimo " & AlgSomas.Gama(DezJogo - 15).Inicio & ", máximo " & AlgSomas.Gama(DezJogo - 15).Fim
        For i As Byte = 0 To AlgSomas.AlgSomas.Length - 1
            Dim Bott As New Label
            Bott = PanelAlgSomas.Controls("AlgSM" & Format(i, ""))
            ' The handler is removed before the range test, so repeated calls never attach
            ' AlgSomas_Click twice and out-of-range boxes end up with none.
            RemoveHandler Bott.Click, AddressOf AlgSomas_Click
            ' Sums outside the current range turn dark gray, lose any selection by being set to 0
            ' and stay unclickable; the rest are Tomato when selected, Bisque when not.
            If i + AlgSomas.GamaMax.Inicio < AlgSomas.Gama(DezJogo - 15).Inicio Or i + AlgSomas.GamaMax.Inicio > AlgSomas.Gama(DezJogo - 15).Fim Then
                Bott.BackColor = Color.DarkGray
                AlgSomas.AlgSomas(i) = 0
                Bott.Cursor = Cursors.Default
            Else
                AddHandler Bott.Click, AddressOf AlgSomas_Click
                If AlgSomas.AlgSomas(i) > 0 Then
                    Bott.BackColor = Color.Tomato
                Else
                    Bott.BackColor = Color.Bisque
                End If
                Bott.Cursor = Cursors.Hand
            End If
        Next
    End Sub

    ''' <summary>
    ''' Does nothing until SorteiosJalrania exists. Otherwise it clears the boxes, tallies every
    ''' draw's digit sum into ArAlgSomas, marks the latest draw's sum in red, builds the recent-sums
    ''' text for the arrow and writes the tallies into the boxes.
    ''' </summary>
    Public Sub AssegnaValoriAlgSomas_Jalrania()

        If IsNothing(SorteiosJalrania) = False Then
            Dim PlaceBot As Label
            For i As Byte = 0 To AlgSomas.AlgSomas.Length - 1
                PlaceBot = New Label
                PlaceBot = PanelAlgSomas.Controls("AlgSM" & Format(i, ""))
                PlaceBot.Text = ""
                PlaceBot.ForeColor = Color.Blue
            Next

            Dim StrAlgSomas As String = "Somas dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim StrSTmp As String = ""
            Dim SoAlSm As Integer
            Dim StrNum As String
            ReDim ArAlgSomas(69)
            For i As Integer = 0 To SorteiosJalrania.Length - 1
                SoAlSm = 0
                For j As Byte = 0 To SorteiosJalrania(i).Colonna.Length - 1
                    StrNum = Format(SorteiosJalrania(i).Colonna(j), "")
                    For j1 As Byte = 0 To StrNum.Length - 1
                        SoAlSm += Val(StrNum(j1))
                    Next
                Next
                ' Every draw's sum must fall within the 70 slots starting at GamaMax.Inicio, or
                ' this index fails.
                ArAlgSomas(SoAlSm - AlgSomas.GamaMax.Inicio).Soma += 1

                If i = SorteiosJalrania.Length - 1 Then
                    Dim FF As New Label
                    FF = PanelAlgSomas.Controls("AlgSM" & Format(SoAlSm - AlgSomas.GamaMax.Inicio))
                    FF.ForeColor = Color.Red
                End If

                ' Only the last UltimosConc draws are listed; with 3 draws and UltimosConc 2, i =
                ' 1 and 2 qualify since 1 + 2 >= 3.
                If i + UltimosConc >= SorteiosJalrania.Length Then
                    ' Draw number padded to four characters and sum to two, ended by "|": draw 102
                    ' with sum 9 gives " 102 -    9|".
                    StrSTmp &= Format(SorteiosJalrania(i).Numero).PadLeft(4, " ") & " -   " & Format(SoAlSm).PadLeft(2, " ") & "|"
                End If

            Next

            Dim Splits As String() = New String(0) {"|"}
            Dim ArStng As String() = StrSTmp.Split(Splits, StringSplitOptions.RemoveEmptyEntries)
            ' Entries were appended oldest first, so reading the split array backwards puts the
            ' newest draw on top.
            For k As Integer = ArStng.Length - 1 To 0 Step -1
                StrAlgSomas = StrAlgSomas & ArStng(k) & vbCrLf
            Next

            Dim FrAlS As New PictureBox
            FrAlS = PanelAlgSomasGeral.Controls("FrecciaAlgSomas")
            FrAlS.AccessibleDescription = StrAlgSomas
            FrAlS.Visible = True

            ' Walks all 70 tallies, so PanelAlgSomas needs boxes "AlgSM0" to "AlgSM69"; a zero
            ' count shows as an empty box.
            For i As Byte = 0 To ArAlgSomas.Length - 1
                Dim lbl As New Label
                lbl = PanelAlgSomas.Controls("AlgSM" & Format(i))
                ArAlgSomas(i).Preso = False
                If ArAlgSomas(i).Soma = 0 Then
                    lbl.Text = ""
                Else
                    lbl.Text = ArAlgSomas(i).Soma
                End If
                lbl.AccessibleDescription = ScriveToolTipTextAlgSomas(i)
                ' Removing the handlers before adding them leaves one MouseEnter and one
                ' MouseLeave handler per box however often this runs.
                RemoveHandler lbl.MouseEnter, AddressOf MouseSopraLabelAlgSomas_MouseEnter
                RemoveHandler lbl.MouseLeave, AddressOf MouseEsceDaLabelAlgSomas_MouseLeave
                AddHandler lbl.MouseEnter, AddressOf MouseSopraLabelAlgSomas_MouseEnter
                AddHandler lbl.MouseLeave, AddressOf MouseEsceDaLabelAlgSomas_MouseLeave
            Next

            PanelSelecionarAlgSomasMelhores.Enabled = True
        End If
    End Sub
#End Region
End Class
