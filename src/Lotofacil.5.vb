' Enumerates every sixteen-position column that can be built from the user's selected numbers and
' fixed numbers, then runs each one through reduction and conditioning checks. Elabora_16 walks
' position combinations with sixteen nested loops, maps each combination to real numbers through
' FisseLF and ArrayDezLF, and sorts the result. The radio buttons choose between three orders:
' reduce and filter in one pass, reduce during the loops and filter ListaColRid afterwards, or
' filter during the loops and reduce ListaColRid afterwards. A progress bar, labels and the
' Termina flag keep the form responsive, and any exception goes to InviaEmailErrori and empties
' ListaColonne.
Imports System.Management
Imports System.Net.Mail

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Elabora_16 resets MaxAl to 0 and MinAl to 1000 at the start of each run; nothing in this
    ''' method changes them after that.
    ''' </summary>
    Dim MaxAl As Integer
    Dim MinAl As Integer

    ''' <summary>
    ''' Each Colonna entry is a 1-based ordinal into the non-fixed selected numbers, not a number
    ''' itself. arAppo holds the actual numbers of the current column, with fixed numbers first,
    ''' before it is sorted.
    ''' </summary>
    Public Sub Elabora_16()
        Dim cont As Long, ContaLinea As Byte
        Dim Primoi, Secondoi, Terzoi, Quartoi, Quintoi, Sestoi As Byte
        Dim Settimoi, Ottavoi, Nonoi, Decimoi, Undecimoi As Byte
        Dim Dodicesimoi, Tredicesimoi, Quattordicesimoi, Quindicesimoi, SediciSimoi As Byte
        Dim Colonna(DezJogo) As Byte
        Dim ValMin1(DezJogo) As Byte
        Dim ValMin(DezJogo) As Byte

        MaxAl = 0
        MinAl = 1000
        ListaColRid.Clear()
        ListaColonne.Clear()
        ' Whether any conditions are active is read once before the loops. A False value forces
        ' the single-pass branch and lets every reduced column through the Condizionamento test.
        Dim lcond As Boolean = CondizionamentiAttivi()
        Dim ElemFisse As Byte
        Dim arAppo(DezJogo - 1) As Byte
        PBelaborazione.Minimum = 0
        ' The bar's Maximum comes from contacolfisse(), and cont is written to Value on every
        ' column. A count above Maximum would make the ProgressBar throw and end in the Catch
        ' below, which logs both values.
        PBelaborazione.Maximum = contacolfisse()
        PBelaborazione.Visible = True
        ' With neither of these two modes, the label keeps its previous text.
        If RadioButtonRidInsieme.Checked Or LivelloRiduzioneLF = 0 Then
            LabelReduzindo.Text = "Elaborando números.."
        ElseIf RadioButtonRidSeparato.Checked Then
            LabelReduzindo.Text = "Reduzindo números.."
        End If
        Try
            LabelReduzindo.Visible = True
            LabelReduzindo.Refresh()
            CombinazioniElaborateLF = 0
            LabelElaborate.Text = CombinazioniElaborateLF
            LabelElaborate.Refresh()
            cont = 0 : ElemFisse = FisseLF.NumFisse
            ' ValMin(i) is the upper bound of the loop that fills Colonna(15 - i), and ValMin1 is
            ' the step added to the outer variable. For example, with 18 numbers and nothing
            ' fixed, ValMin(15)=3 and ValMin(0)=18, so the loops produce strictly increasing
            ' ordinals: Primoi 1..3 up to SediciSimoi ..18, 153 columns in all.
            For i As Byte = 0 To DezJogo - 1
                Try
                    ' When there are too few free numbers, the bound collapses to 1. The Catch
                    ' covers a Byte conversion failure. With fewer than 16 numbers, a later loop
                    ' starts above its bound, so no column is produced.
                    If (QuantitaNumeriLF - ElemFisse) - i > 0 Then
                        ValMin(i) = (QuantitaNumeriLF - ElemFisse) - i
                    Else : ValMin(i) = 1
                    End If
                Catch ex As Exception
                    ValMin(i) = 1
                End Try
                ' This sets ValMin1(1) through ValMin1(DezJogo). ValMin1(0) stays 0 and no loop
                ' reads it.
                ValMin1(i + 1) = 1
            Next
            ' For k fixed numbers, the outermost k loops are pinned to the single value 1 with a
            ' step of 0. The first free loop then restarts at 1, so only 16 - k ordinals are
            ' enumerated over the N - k free numbers. For example, N=18 and k=2 give C(16,14)=120
            ' columns.
            If ElemFisse > 0 Then
                For i As Byte = DezJogo - ElemFisse To DezJogo - 1
                    ValMin(i) = 1
                    ValMin1(i) = 0
                Next
            End If
            For Primoi = 1 To ValMin(15)
                For Secondoi = (Primoi + ValMin1(15)) To ValMin(14)
                    For Terzoi = (Secondoi + ValMin1(14)) To ValMin(13)
                        For Quartoi = (Terzoi + ValMin1(13)) To ValMin(12)
                            For Quintoi = (Quartoi + ValMin1(12)) To ValMin(11)
                                For Sestoi = (Quintoi + ValMin1(11)) To ValMin(10)
                                    For Settimoi = (Sestoi + ValMin1(10)) To ValMin(9)
                                        For Ottavoi = (Settimoi + ValMin1(9)) To ValMin(8)
                                            For Nonoi = (Ottavoi + ValMin1(8)) To ValMin(7)
                                                For Decimoi = (Nonoi + ValMin1(7)) To ValMin(6)
                                                    For Undecimoi = (Decimoi + ValMin1(6)) To ValMin(5)
                                                        For Dodicesimoi = (Undecimoi + ValMin1(5)) To ValMin(4)
                                                            For Tredicesimoi = (Dodicesimoi + ValMin1(4)) To ValMin(3)
                                                                For Quattordicesimoi = (Tredicesimoi + ValMin1(3)) To ValMin(2)
                                                                    For Quindicesimoi = (Quattordicesimoi + ValMin1(2)) To ValMin(1)
                                                                        For SediciSimoi = (Quindicesimoi + ValMin1(1)) To ValMin(0)
                                                                            Colonna(0) = Primoi
                                                                            Colonna(1) = Secondoi
                                                                            Colonna(2) = Terzoi
                                                                            Colonna(3) = Quartoi
                                                                            Colonna(4) = Quintoi
                                                                            Colonna(5) = Sestoi
                                                                            Colonna(6) = Settimoi
                                                                            Colonna(7) = Ottavoi
                                                                            Colonna(8) = Nonoi
                                                                            Colonna(9) = Decimoi
                                                                            Colonna(10) = Undecimoi
                                                                            Colonna(11) = Dodicesimoi
                                                                            Colonna(12) = Tredicesimoi
                                                                            Colonna(13) = Quattordicesimoi
                                                                            Colonna(14) = Quindicesimoi
                                                                            Colonna(15) = SediciSimoi
                                                                            cont = cont + 1
                                                                            PBelaborazione.Value = cont
                                                                            ' Every 1000 columns the UI can process events, so a
                                                                            ' stop request can set Termina. OK on the prompt
                                                                            ' leaves the Sub at once; Cancel clears the flag and
                                                                            ' generation goes on.
                                                                            If cont Mod 1000 = 0 Then
                                                                                Application.DoEvents()
                                                                                If Termina Then
                                                                                    If MsgBox("Elaboração interrompida pelo usuário..",
                                                                                              MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Ok Then _
                                                                                        Exit Sub
                                                                                    Termina = False
                                                                                End If
                                                                            End If
                                                                            ' Fixed numbers are copied into the first ElemFisse
                                                                            ' slots in FisseLF slot order. This overwrites the
                                                                            ' pinned ordinals of the outer loops.
                                                                            If ElemFisse > 0 Then
                                                                                ContaLinea = 0
                                                                                For c As Byte = 0 To 24
                                                                                    If FisseLF.Fisse(c) > 0 Then
                                                                                        arAppo(ContaLinea) = FisseLF.Fisse(c)
                                                                                        ContaLinea += 1
                                                                                    End If
                                                                                Next
                                                                            End If
                                                                            ' Each free slot i3 gets the Colonna(i3)-th number,
                                                                            ' counting in slot order c = 0..24, among the
                                                                            ' selected entries of ArrayDezLF that are not fixed.
                                                                            ' If no entry matches, arAppo(i3) keeps its value
                                                                            ' from the previous column.
                                                                            If ElemFisse < DezJogo Then
                                                                                For i3 As Byte = ElemFisse To (DezJogo - 1)
                                                                                    ContaLinea = 0
                                                                                    For c As Byte = 0 To 24
                                                                                        If (ArrayDezLF(c) > 0 And FisseLF.Fisse(c) = 0) Or
                                                                                        (FisseLF.NumFisse = 0 And ArrayDezLF(c) > 0) Then
                                                                                            ContaLinea += 1
                                                                                            If Colonna(i3) = ContaLinea Then
                                                                                                arAppo(i3) = ArrayDezLF(c)
                                                                                                Exit For
                                                                                            End If
                                                                                        End If
                                                                                    Next
                                                                                Next
                                                                            End If
                                                                            ' The column is sorted ascending before any check,
                                                                            ' so the reduction and condition methods always
                                                                            ' receive numbers in order whatever the fixed and
                                                                            ' free mix was.
                                                                            Array.Sort(arAppo)
                                                                            ' Single-pass mode: reduction runs first, and a
                                                                            ' rejected column skips straight to the next
                                                                            ' SediciSimoi value through Continue For. Only
                                                                            ' columns that survive reduction reach
                                                                            ' Condizionamento. With level 0 and ND off, no
                                                                            ' reduction is applied.
                                                                            If RadioButtonRidInsieme.Checked Or LivelloRiduzioneLF = 0 Or lcond = False Then
                                                                                If CbAtivarND.Checked Then
                                                                                    If Not RiduzioneRidCondND(arAppo) Then Continue For
                                                                                Else
                                                                                    If LivelloRiduzioneLF > 0 Then
                                                                                        If Not RiduzioneRidCond(arAppo) Then Continue For
                                                                                    End If
                                                                                End If
                                                                                If Condizionamento(arAppo) Or lcond = False Then
                                                                                    AssegnaColonnaCond(arAppo)
                                                                                End If
                                                                            ElseIf RadioButtonRidSeparato.Checked Then
                                                                                If CbAtivarND.Checked Then
                                                                                    If Riduzione3ND(arAppo) Then AssegnaColonnaRid(arAppo)
                                                                                Else
                                                                                    If Riduzione3(arAppo) Then AssegnaColonnaRid(arAppo)
                                                                                End If
                                                                            ElseIf RbPrimaFiltraDopoRiduce.Checked Then
                                                                                If Condizionamento(arAppo) Then AssegnaColonnaRid(arAppo)
                                                                            End If
                                                                        Next
                                                                    Next
                                                                Next
                                                            Next
                                                        Next
                                                    Next
                                                Next
                                            Next
                                        Next
                                    Next
                                Next
                            Next
                        Next
                    Next
                Next
            Next

            ' The second pass runs only when conditions are active and some reduction is
            ' configured, which is the case where the loops deferred one of the two steps.
            If RadioButtonRidSeparato.Checked And (LivelloRiduzioneLF > 0 Or CbAtivarND.Checked) And lcond Then
                If ListaColRid.Count <> 0 Then
                    LabelReduzindo.Text = "Filtrando números.."
                    LabelReduzindo.Refresh()
                    CombinazioniElaborateLF = 0
                    LabelElaborate.Text = CombinazioniElaborateLF
                    LabelElaborate.Refresh()
                    PBelaborazione.Value = 0
                    ' The Count <> 0 guard keeps Maximum from being set to -1, which the
                    ' ProgressBar rejects. With one column, Maximum and Value are both 0.
                    PBelaborazione.Maximum = ListaColRid.Count - 1
                    ' Unlike the other second pass, this loop does not yield to the UI or check
                    ' Termina.
                    For i4 As Integer = 0 To ListaColRid.Count - 1
                        If Condizionamento(ListaColRid(i4).Colonna) Then
                            AssegnaColonnaCond(ListaColRid(i4).Colonna)
                        End If
                        PBelaborazione.Value = i4
                    Next
                End If
            ElseIf RbPrimaFiltraDopoRiduce.Checked And (LivelloRiduzioneLF > 0 Or CbAtivarND.Checked) And lcond Then
                If ListaColRid.Count <> 0 Then
                    LabelReduzindo.Text = "Reduzindo números.."
                    LabelReduzindo.Refresh()
                    CombinazioniElaborateLF = 0
                    ' LabelTotali now shows how many columns passed conditioning, and so how many
                    ' are left to reduce.
                    LabelTotali.Text = ListaColRid.Count
                    LabelTotali.Refresh()
                    LabelElaborate.Text = CombinazioniElaborateLF
                    LabelElaborate.Refresh()
                    PBelaborazione.Value = 0
                    PBelaborazione.Maximum = ListaColRid.Count - 1
                    For i4 As Integer = 0 To ListaColRid.Count - 1
                        ' A stop request is checked every 100 columns, more often than the 1000
                        ' used in generation, since each iteration here runs a reduction.
                        If i4 Mod 100 = 0 Then
                            Application.DoEvents()
                            If Termina Then
                                If MsgBox("Elaboração interrompida pelo usuário..",
                                          MsgBoxStyle.OkCancel + MsgBoxStyle.Critical + MsgBoxStyle.Question) = MsgBoxResult.Ok Then _
                                                   Exit Sub
                                Termina = False
                            End If
                        End If
                        If CbAtivarND.Checked Then
                            If RiduzioneRidCondND(ListaColRid(i4).Colonna) Then AssegnaColonnaCond(ListaColRid(i4).Colonna)
                        Else
                            If RiduzioneRidCond(ListaColRid(i4).Colonna) Then AssegnaColonnaCond(ListaColRid(i4).Colonna)
                        End If
                        PBelaborazione.Value = i4
                    Next
                End If
            End If
        Catch ex As Exception
            ' Collects the progress-bar range, counters and option states as "&name=value" pairs,
            ' so the report shows how far the run got when it failed.
            Dim msgEr As String = ""
            msgEr &= "PBelaborazione.Minimum=" & PBelaborazione.Minimum
            msgEr &= "&PBelaborazione.Maximum=" & PBelaborazione.Maximum
            msgEr &= "&CombinazioniTotaliLF=" & CombinazioniTotaliLF
            msgEr &= "&CombinazioniElaborateLF=" & CombinazioniElaborateLF
            msgEr &= "&conta=" & cont
            msgEr &= "&LabelTotali.Text=" & LabelTotali.Text
            msgEr &= "&CbGeraComFileReduzido.Checked=" & RadioButtonReduzidos.Checked
            ' Format with an empty pattern turns DezJogo into its plain text form for the report.
            msgEr &= "&DezJogos=" & Format(DezJogo, "")
            InviaEmailErrori(ex, msgEr, True)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ' The results are emptied and the counter reset. Exit Sub skips the final
            ' ListaColRid.Clear, so the intermediate list stays as it was at the failure.
            ListaColonne.Clear()
            CombinazioniElaborateLF = 0
            LabelElaborate.Text = CombinazioniElaborateLF
            Exit Sub
        End Try
        ' Only a run that finishes normally releases the intermediate list. A stop through the
        ' Termina prompt also leaves it filled.
        ListaColRid.Clear()
    End Sub

#Region "Dichiarazione Controlli"
#End Region

End Class
