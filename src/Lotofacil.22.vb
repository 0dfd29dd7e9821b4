' Builds and drives two filter panels on the lottery form. The first counts how many decimal
' characters each draw's numbers take in total, and the second is a set of maximum-distance rows,
' each with its own row of jump-group buttons. Draw history from Sorteios or SorteiosJalrania is
' tallied into ten labels named LSomDig21 to LSomDig30, and their text later feeds the hover
' descriptions. User clicks toggle 0/1 flags in SomaDigitos.Soma or in MaxDistanza, set
' SistemaModificatoLF and call the matching check routine. The digit-total flags are saved and
' loaded as one line of single characters, and VerificaFiltriSomaDigitos tests one draw against
' them.
Imports Microsoft.Web.WebView2.Core
Imports Microsoft.Win32
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports Microsoft.Web.WebView2.WinForms
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form


#Region "Variaveis"
    ''' <summary>
    ''' For each game size (first index DezJogo - 15) and each maximum-distance row (second index),
    ''' holds the highest jump-group index that may be toggled; groups above it are grayed and
    ''' forced to 0.
    ''' </summary>
    Dim MaxDP(,) As Byte

#End Region


#Region "Repeticoes"

    ''' <summary>
    ''' Same tally as AssegnaValoriSomaDigitos, but over SorteiosJalrania, starting at index 1 and
    ''' with no per-draw filter.
    ''' </summary>
    Public Sub AssegnaValoriSomaDigitos_Jalrania()
        If IsNothing(SorteiosJalrania) = False Then
            Dim S1 As String = "Soma dos digitos dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim S2 As String = ""
            Dim Soma(9) As Integer
            Dim ValoreSoma As String
            Dim ValoreSomaByte As Byte

            'Azzero
            Try
                ' Labels are found by name, so slot Ind maps to label LSomDig(Ind + 21).
                For Ind As Byte = 0 To Soma.Length - 1
                    Dim LSom As New Label
                    LSom = PanelSomaDigitos.Controls("LSomDig" & Format(Ind + 21, ""))
                    LSom.Text = ""
                    LSom.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            Try
                For K As Integer = 1 To SorteiosJalrania.Length - 1
                    ValoreSomaByte = 0
                    ' The total counts characters, not digit values: numbers 1 to 9 add 1 and
                    ' numbers from 10 add 2. For example, five numbers under 10 and ten from 10 up
                    ' give 5 + 20 = 25, which lands in slot 4.
                    For I As Byte = 0 To SorteiosJalrania(K).Colonna.Length - 1
                        ValoreSoma = Format(SorteiosJalrania(K).Colonna(I), "")
                        ValoreSomaByte += ValoreSoma.Length
                    Next
                    ' Slots cover totals 21 to 30, the span for fifteen numbers from 1 to 25: at
                    ' most nine one-digit numbers give 9 + 12 = 21, and none gives 30. A total
                    ' outside that span makes the index throw, and the Catch ends the whole count.
                    Soma(ValoreSomaByte - 21) += 1
                    ' The condition K >= Length - UltimosConc keeps only the last UltimosConc
                    ' draws. With 100 entries and UltimosConc 10, K runs from 90 to 99, and each
                    ' draw is added as "number - total" ended by "|".
                    If K + UltimosConc >= SorteiosJalrania.Length Then S2 &= Format(SorteiosJalrania(K).Numero, "").PadLeft(4, " "c) & " -   " & Format(ValoreSomaByte, "").PadLeft(2, " "c) & "|"
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            ' Splitting on "|" and walking the pieces backwards puts the newest draw first in the
            ' arrow's description.
            Dim SS As String() = {"|"}
            Dim Str2() As String = S2.Split(SS, StringSplitOptions.RemoveEmptyEntries)
            For I As Integer = Str2.Length - 1 To 0 Step -1
                S1 &= Str2(I) & vbCrLf
            Next

            Dim Pb As New PictureBox
            Pb = PanelSomaDigitos.Controls("FrecciaSomDig")
            Pb.AccessibleDescription = S1
            Pb.Visible = True

            Dim LSomCol As New Label
            ' ValoreSomaByte still holds the total of the last draw counted, so that draw's label
            ' turns red and the arrow moves to its column.
            LSomCol = PanelSomaDigitos.Controls("LSomDig" & Format(ValoreSomaByte, ""))
            LSomCol.ForeColor = Color.Red

            Pb.Location = New Point(LSomCol.Location.X, Pb.Location.Y)

            Try
                For Ind As Byte = 0 To Soma.Length - 1
                    Dim LSom As New Label
                    LSom = PanelSomaDigitos.Controls("LSomDig" & Format(Ind + 21, ""))
                    ' Text must be set before ScriveToolTipTextSomaDigitos runs, because that
                    ' function reads the count back from this label's text.
                    LSom.Text = Soma(Ind)
                    LSom.AccessibleDescription = ScriveToolTipTextSomaDigitos(Ind)
                    AddHandler LSom.MouseEnter, AddressOf MouseSopraLabelSomaDigitos_MouseEnter
                    AddHandler LSom.MouseLeave, AddressOf MouseEsceDaLabelSomaDigitos_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Counts only draws for which AssegnaNumeroSorteioBenete returns True. The recent-draws window
    ''' still uses position K in the full array, so skipped draws inside the window leave fewer
    ''' lines in the description.
    ''' </summary>
    Public Sub AssegnaValoriSomaDigitos()
        If IsNothing(Sorteios) = False Then
            Dim S1 As String = "Soma dos digitos dos ultimos " & UltimosConc & " concursos." & vbCrLf & vbCrLf
            Dim S2 As String = ""
            Dim Soma(9) As Integer
            Dim ValoreSoma As String
            Dim ValoreSomaByte As Byte

            'Azzero
            Try
                For Ind As Byte = 0 To Soma.Length - 1
                    Dim LSom As New Label
                    LSom = PanelSomaDigitos.Controls("LSomDig" & Format(Ind + 21, ""))
                    LSom.Text = ""
                    LSom.ForeColor = Color.Black
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=0", False)
            End Try

            Try
                For K As Integer = 0 To Sorteios.Length - 1
                    If AssegnaNumeroSorteioBenete(Sorteios(K).Numero) = True Then
                        ValoreSomaByte = 0
                        For I As Byte = 0 To Sorteios(K).Colonna.Length - 1
                            ValoreSoma = Format(Sorteios(K).Colonna(I), "")
                            ValoreSomaByte += ValoreSoma.Length
                        Next
                        Soma(ValoreSomaByte - 21) += 1
                        If K + UltimosConc >= Sorteios.Length Then S2 &= Format(Sorteios(K).Numero, "").PadLeft(4, " "c) & " -   " & Format(ValoreSomaByte, "").PadLeft(2, " "c) & "|"
                    End If
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=1", False)
            End Try

            Dim SS As String() = {"|"}
            Dim Str2() As String = S2.Split(SS, StringSplitOptions.RemoveEmptyEntries)
            For I As Integer = Str2.Length - 1 To 0 Step -1
                S1 &= Str2(I) & vbCrLf
            Next

            Dim Pb As New PictureBox
            Pb = PanelSomaDigitos.Controls("FrecciaSomDig")
            Pb.AccessibleDescription = S1
            Pb.Visible = True

            Dim LSomCol As New Label
            LSomCol = PanelSomaDigitos.Controls("LSomDig" & Format(ValoreSomaByte, ""))
            ' With no draw counted no label has that total: none is marked and the arrow stays.
            If Not IsNothing(LSomCol) Then
                LSomCol.ForeColor = Color.Red
                Pb.Location = New Point(LSomCol.Location.X, Pb.Location.Y)
            End If

            Try
                For Ind As Byte = 0 To Soma.Length - 1
                    Dim LSom As New Label
                    LSom = PanelSomaDigitos.Controls("LSomDig" & Format(Ind + 21, ""))
                    LSom.Text = Soma(Ind)
                    LSom.AccessibleDescription = ScriveToolTipTextSomaDigitos(Ind)
                    AddHandler LSom.MouseEnter, AddressOf MouseSopraLabelSomaDigitos_MouseEnter
                    AddHandler LSom.MouseLeave, AddressOf MouseEsceDaLabelSomaDigitos_MouseLeave
                Next
            Catch ex As Exception
                InviaEmailErrori(ex, "try=2", False)
            End Try

        End If

    End Sub

    Sub MouseEsceDaLabelSomaDigitos_MouseLeave(sender As Object, e As EventArgs)
        LabelDescrizioneSomaDigitos.Text = ""
    End Sub

    Sub MouseSopraLabelSomaDigitos_MouseEnter(sender As Object, e As EventArgs)
        Try
            ' The hovered label's AccessibleName is read as its total and used to look the label
            ' up again; a blank count shows no description.
            Dim x As Byte = Val(sender.AccessibleName)
            Dim L As New Label
            L = PanelSomaDigitos.Controls("LSomDig" & Format(x, ""))
            If Trim(L.Text) <> "" Then
                LabelDescrizioneSomaDigitos.Text = L.AccessibleDescription
            Else
                LabelDescrizioneSomaDigitos.Text = ""
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub

    ''' <summary>
    ''' x is the slot index, so the stated total is x + 21. For example, x = 4 with label text 3
    ''' yields "Em 3 concursos a soma dos digitos foi 25"; a count of 1 switches to the singular
    ''' word and 0 to the "nenhum" sentence.
    ''' </summary>
    Function ScriveToolTipTextSomaDigitos(x As Byte) As String
        Dim SS As String = ""
        Dim L As New Label
        Dim Volte As Integer = Val(CType(PanelSomaDigitos.Controls("LSomDig" & Format(x + 21, "")), Label).Text)
        Dim S As String
        If Volte = 1 Then
            S = "concurso"
        Else
            S = "concursos"
        End If
        If Volte = 0 Then
            SS = "   Em nenhum concurso a soma dos digitos foi " & x + 21
        Else
            SS = "   Em " & Volte & " " & S & " a soma dos digitos foi " & x + 21
        End If

        Return SS

    End Function

    ''' <summary>
    ''' Repaints the ten selection labels for the current game size. Only totals from
    ''' SomaDigitos.Gama(DezJogo - 15).Inicio to .Fim, inclusive, stay clickable, shown Tomato when
    ''' flagged and Bisque when not.
    ''' </summary>
    Public Sub AssegnaSomaDigitos()
        For Ind As Byte = 0 To SomaDigitos.Soma.Length - 1
            Dim LSom As New Label
            LSom = PanelSomaDigitos.Controls("LSomDig" & Format(Ind + 21, ""))
            ' Removing the handler before any add keeps repeated calls from attaching Click twice,
            ' and leaves out-of-range labels with no Click handler.
            RemoveHandler LSom.Click, AddressOf LabSomaDigitos_Click
            LSom.Cursor = Cursors.Default
            If Ind + 21 >= SomaDigitos.Gama(DezJogo - 15).Inicio And Ind + 21 <= SomaDigitos.Gama(DezJogo - 15).Fim Then
                AddHandler LSom.Click, AddressOf LabSomaDigitos_Click

                If SomaDigitos.Soma(Ind) > 0 Then
                    LSom.BackColor = Color.Tomato
                Else
                    LSom.BackColor = Color.Bisque
                End If
                LSom.Cursor = Cursors.Hand
            Else
                LSom.BackColor = Color.DarkGray
                ' Totals outside the range are cleared, so a loaded or earlier flag cannot stay
                ' set on a grayed label.
                SomaDigitos.Soma(Ind) = 0
            End If
        Next
    End Sub

    Sub LabSomaDigitos_Click(sender As Object, e As EventArgs)
        ' AccessibleName carries the total, so its flag lives at total - 21; each click flips the
        ' flag between 0 and 1 and recolors the label to match.
        Dim x As Byte = sender.AccessibleName
        If SomaDigitos.Soma(x - 21) > 0 Then
            SomaDigitos.Soma(x - 21) = 0
            sender.BackColor = Color.Bisque
        Else
            SomaDigitos.Soma(x - 21) = 1
            sender.BackColor = Color.Tomato
        End If

        SistemaModificatoLF = True
        M_ControllaAlgarismosSomaDigitos()
    End Sub

    ''' <summary>
    ''' Recomputes SomaDigitos.Ativa from scratch: True when at least one total is flagged and False
    ''' when none is; the same value is returned.
    ''' </summary>
    Function ControllaSomaDigitos() As Boolean
        Dim Attiva As Boolean = False
        SomaDigitos.Ativa = False
        For Ind As Byte = 0 To SomaDigitos.Soma.Length - 1
            If SomaDigitos.Soma(Ind) > 0 Then
                SomaDigitos.Ativa = True
                Attiva = True
            End If
        Next

        Return Attiva

    End Function

    ''' <summary>
    ''' Writes a header line, then every flag joined with no separator. Clicks store only 0 or 1, so
    ''' each slot takes one character, and CaricaSomaDigitos relies on that when reading back.
    ''' </summary>
    Public Sub SalvaSomaDigitos(SW As StreamWriter)
        SW.WriteLine("Soma Digitos")
        Dim SS As String = ""
        For Ind As Integer = 0 To SomaDigitos.Soma.Length - 1
            SS &= Format(SomaDigitos.Soma(Ind), "")
        Next
        SW.WriteLine(SS)
    End Sub

    ''' <summary>
    ''' From file version 51, the header line and the flag line are both passed to AdicionaSS1, then
    ''' character Ind of the flag line becomes slot Ind. Older files carry no such section, so all
    ''' flags reset to 0.
    ''' </summary>
    Public Sub CaricaSomaDigitos(ByRef SR As StreamReader, VerFile As Integer, ByRef SS1 As String)
        If VerFile >= 51 Then
            Dim S_R As String = SR.ReadLine
            SS1 &= AdicionaSS1(S_R)
            S_R = SR.ReadLine
            SS1 &= AdicionaSS1(S_R)
            For Ind As Integer = 0 To SomaDigitos.Soma.Length - 1
                SomaDigitos.Soma(Ind) = Val(S_R(Ind))
            Next
        Else
            For Ind As Integer = 0 To SomaDigitos.Soma.Length - 1
                SomaDigitos.Soma(Ind) = 0
            Next
        End If
        ' Repainting after loading also clears flags for totals outside the current game size's
        ' range.
        AssegnaSomaDigitos()
    End Sub

    ''' <summary>
    ''' Returns an empty string when the filter is inactive, when no draws are loaded, or when the
    ''' draw's digit total is flagged. Otherwise it returns one line giving how many totals are
    ''' selected and the total that came out.
    ''' </summary>
    Public Function VerificaFiltriSomaDigitos(ColSorteio() As Byte) As String
        Dim Stringa As String = ""
        If SomaDigitos.Ativa And IsNothing(Sorteios) = False Then
            Dim Somma As Byte = 0
            Dim Sm As String
            For Ind As Byte = 0 To ColSorteio.Length - 1
                Sm = Format(ColSorteio(Ind), "")
                ' Uses the same character-count total as the tally, so numbers 3, 11 and 25 add 1
                ' + 2 + 2.
                Somma += Sm.Length
            Next
            If SomaDigitos.Soma(Somma - 21) = 0 Then
                Stringa &= "Soma dos digitos: Selecionados " & VerificaFiltri.QuantidadeSomaDigitos(SomaDigitos.Soma) & " - No Sorteio saiu " & Format(Somma, "") & vbCrLf
            End If
        End If
        Return Stringa
    End Function

#End Region

#Region "Maximo Distanza e Pulos"

    ''' <summary>
    ''' Builds the maximum-distance panel: a hidden arrow picture, a header row of group numbers,
    ''' and for each MaxD index a caption, a toggle label LMax{Ind} and group labels
    ''' LgPulo{Ind}_{ID}. AssegnaMaxDistanza and AssegnaValoriMaxDistanza run only after all these
    ''' controls have been added.
    ''' </summary>
    Public Sub DisegnaMassimaDistanza()

        ' Layout values are in units that get multiplied by FW horizontally and FH vertically. A
        ' group column's X is XGruppo * FW, and XGruppo grows by 35 + 2 = 37 per column, so column
        ' 2 starts at 75 * FW.
        Dim XMaxDist As Integer = 1
        Dim YMaxDist As Integer = 1
        Dim XLabMaxDist As Integer = 20
        Dim XInizio As Integer = 1
        Dim XGruppo As Integer = XInizio
        Dim AltezzaTitolo As Integer = 20
        Dim LarghezzaGruppoPulo As Integer = 35
        Dim LabelMaxPulsoLarghezza As Integer = 20
        Dim LabelMaxPulsoAltezza As Integer = 25
        Dim Margine As Integer = 2

        'Aggiungo il controllo Picture Freccia
        Dim Pb As New PictureBox
        Pb.Name = "FrecciaDistancia"
        Pb.Image = My.Resources.freccia2DX
        Pb.Size = New Size(XLabMaxDist * FW, LabelMaxPulsoAltezza * FH)
        Pb.SizeMode = PictureBoxSizeMode.CenterImage
        Pb.BorderStyle = BorderStyle.None
        Pb.Cursor = Cursors.Hand
        Pb.Location = New Point(XMaxDist * FW, YMaxDist * FH)
        AddHandler Pb.Click, AddressOf Pb_Click
        Pb.Visible = False

        PanelMaxDistancia.Controls.Add(Pb)

        'Aggiungo i Pulsanti dei numeri che saranno simbolo di distanza massima e pulsanti dei gruppi di pulo
        'Azzero
        MaxDistanza.EstatisticaBaixada = False
        ' The number of header columns is taken from row 0's GruposPulo length.
        For Ind As Byte = 0 To MaxDistanza.PulosM(0).GruposPulo.Length - 1
            Dim LMax As New Label
            LMax.Text = Format(Ind, "")
            LMax.TextAlign = ContentAlignment.MiddleCenter
            LMax.AutoSize = False
            LMax.Size = New Size(LarghezzaGruppoPulo * FW, AltezzaTitolo * FH)
            LMax.Location = New Point(XGruppo * FW, 1)
            PanelPuloMassimoDx.Controls.Add(LMax)
            XGruppo += LarghezzaGruppoPulo + Margine
        Next

        For Ind As Byte = 0 To MaxDistanza.MaxD.Length - 1
            Dim LMax As New Label
            LMax.Text = Format(Ind, "")
            LMax.TextAlign = ContentAlignment.MiddleCenter
            LMax.AutoSize = False
            LMax.Size = New Size(LabelMaxPulsoLarghezza * FW, LabelMaxPulsoAltezza * FH)
            LMax.Location = New Point((XMaxDist + XLabMaxDist) * FW, (YMaxDist * FH))
            PanelMaxDistancia.Controls.Add(LMax)

            'Aggiungo Pulsante Distanza Massima: in corrispondenza di Ogni Pulso
            Dim LMaxDist As New Label
            LMaxDist.TextAlign = ContentAlignment.MiddleCenter
            LMaxDist.AutoSize = False
            LMaxDist.Size = New Size(LarghezzaGruppoPulo * FW, LabelMaxPulsoAltezza * FH)
            LMaxDist.Location = New Point((XMaxDist + XLabMaxDist + LabelMaxPulsoLarghezza) * FW, (YMaxDist * FH))
            LMaxDist.Cursor = Cursors.Hand
            LMaxDist.BorderStyle = BorderStyle.FixedSingle
            LMaxDist.Name = "LMax" & Format(Ind, "")
            LMaxDist.AccessibleName = Format(Ind, "")
            AddHandler LMaxDist.Click, AddressOf LabMaxDistanza_Click
            PanelMaxDistancia.Controls.Add(LMaxDist)

            'Aggiungo Pulsante Gruppi Pulo
            XGruppo = XInizio
            ' XGruppo restarts at XInizio for each row, so the group labels line up under the
            ' header columns.
            For ID As Byte = 0 To MaxDistanza.PulosM(Ind).GruposPulo.Length - 1
                Dim LGP As New Label
                LGP.TextAlign = ContentAlignment.MiddleCenter
                LGP.AutoSize = False
                LGP.Size = New Size(LarghezzaGruppoPulo * FW, LabelMaxPulsoAltezza * FH)
                LGP.Location = New Point(XGruppo * FW, (YMaxDist + LabelMaxPulsoAltezza) * FH)
                LGP.Cursor = Cursors.Hand
                LGP.BorderStyle = BorderStyle.FixedSingle
                LGP.Name = "LgPulo" & Ind & "_" & ID
                LGP.AccessibleName = Format(Ind, "") & "_" & Format(ID, "")
                AddHandler LGP.Click, AddressOf LgGruppoPulo_Click
                PanelPuloMassimoDx.Controls.Add(LGP)
                XGruppo += LarghezzaGruppoPulo + Margine
            Next
            ' Each row moves down by the label height plus the margin.
            YMaxDist += LabelMaxPulsoAltezza + Margine
        Next

        AssegnaMaxDistanza()

        AssegnaValoriMaxDistanza()

    End Sub

    Sub LgGruppoPulo_Click(sender As Object, e As EventArgs)
        ' AccessibleName has the form "row_group". A group toggles only when its row is flagged
        ' and its index does not exceed MaxDP for the current game size; a limit of 3, for
        ' example, lets groups 0 to 3 toggle while clicks on 4 and up change nothing.
        Dim x As String() = sender.AccessibleName.Split("_")
        Dim I As Byte = x(0)
        Dim L As Byte = x(1)
        If MaxDistanza.MaxD(I) > 0 And MaxDP(DezJogo - 15, I) >= L Then
            If MaxDistanza.PulosM(I).GruposPulo(L) > 0 Then
                MaxDistanza.PulosM(I).GruposPulo(L) = 0
                sender.BackColor = Color.Bisque
            Else
                MaxDistanza.PulosM(I).GruposPulo(L) = 1
                sender.BackColor = Color.Tomato
            End If
            SistemaModificatoLF = True
        End If
        ' The check routine runs even when the click changed nothing.
        M_ControllaPulosMaxDistancia()
    End Sub

    ''' <summary>
    ''' Turning a row off clears and grays all its groups. Turning it on makes the groups up to the
    ''' MaxDP limit clickable in Bisque, and clears and grays the groups above it.
    ''' </summary>
    Sub LabMaxDistanza_Click(sender As Object, e As EventArgs)
        Dim I As Byte = sender.AccessibleName
        If MaxDistanza.MaxD(I) > 0 Then
            MaxDistanza.MaxD(I) = 0
            sender.BackColor = Color.Bisque
            For ID As Byte = 0 To MaxDistanza.PulosM(I).GruposPulo.Length - 1
                Dim LGP As New Label
                LGP = PanelPuloMassimoDx.Controls("LgPulo" & I & "_" & ID)
                MaxDistanza.PulosM(I).GruposPulo(ID) = 0
                LGP.BackColor = Color.LightGray
                LGP.Cursor = Cursors.Default
            Next
        Else
            MaxDistanza.MaxD(I) = 1
            sender.BackColor = Color.Tomato
            For ID As Byte = 0 To MaxDistanza.PulosM(I).GruposPulo.Length - 1
                Dim LGP As New Label
                LGP = PanelPuloMassimoDx.Controls("LgPulo" & I & "_" & ID)

                If MaxDP(DezJogo - 15, I) >= ID Then
                    LGP.BackColor = Color.Bisque
                    LGP.Cursor = Cursors.Hand
                Else
                    LGP.BackColor = Color.LightGray
                    LGP.Cursor = Cursors.Default
                    MaxDistanza.PulosM(I).GruposPulo(ID) = 0
                End If
            Next
        End If
        SistemaModificatoLF = True
        M_ControllaPulosMaxDistancia()
    End Sub

#End Region

End Class
