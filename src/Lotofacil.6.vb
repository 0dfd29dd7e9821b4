' Enumerates 17-number Lotofacil columns drawn from the selected numbers, keeps any fixed numbers
' in each column, and runs each column through the form's reduction and filter checks. Seventeen
' nested loops produce strictly increasing ranks. These are mapped to real numbers in Tmp and
' sorted. The column is then either reduced and filtered in one step, or stored in ListaColRid for
' a second pass, depending on the checked radio button. ListaColonne and ListaColRid are cleared
' at the start, the progress bar and labels show progress, and the Termina flag, polled after
' DoEvents, lets the user stop the run.
Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    Sub Elabora_17()

        MaxAl = 0
        MinAl = 1000
        Dim i1, i2, i3, i4, i5, i6, i7, i8, i9, i10, i11 As Byte
        Dim i12, i13, i14, i15, i16 As Byte

        Dim conta As Long
        Dim b, Cont As Byte
        Dim ArrCalcolo(DezJogo) As Byte
        Dim ArrFinito(DezJogo) As Byte
        Dim ArrMaxCalcolo(DezJogo) As Byte
        ListaColRid.Clear()
        ListaColonne.Clear()
        Dim CondAtt As Boolean = CondizionamentiAttivi()
        Dim Tmp(DezJogo - 1) As Byte

        PBelaborazione.Minimum = 0
        PBelaborazione.Maximum = contacolfisse()
        PBelaborazione.Visible = True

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
            conta = 0

            Dim nFisse As Byte = FisseLF.NumFisse

            'azzeramento e inizializzazione array
            For i As Byte = 0 To DezJogo - 1
                Try
                    ' ArrMaxCalcolo(k) is the upper rank for ArrCalcolo(16-k). For example, with
                    ' 18 selected numbers and none fixed, ArrMaxCalcolo(16)=2 and
                    ' ArrMaxCalcolo(0)=18, giving C(18,17)=18 columns. A non-positive result or
                    ' any exception falls back to 1.
                    If QuantitaNumeriLF - nFisse - i > 0 Then
                        ArrMaxCalcolo(i) = QuantitaNumeriLF - nFisse - i
                    Else
                        ArrMaxCalcolo(i) = 1
                    End If
                Catch ex As Exception
                    ArrMaxCalcolo(i) = 1
                End Try
                ' Entries 1..DezJogo become 1 and index 0 stays 0. Each inner loop starts at the
                ' outer variable plus this step, so ranks never repeat.
                ArrFinito(i + 1) = 1
            Next

            'il metodo funziona bene se le colonne sono estratte 
            'per esempio, nel caso di 17/25 le 17 colonne devono
            'essere le prime 17, il sistema funziona se il filtro
            'è proporzionale

            If nFisse > 0 Then
                ' The last nFisse bounds become 1 with step 0, so the outermost nFisse loops run
                ' once at 1 and the first free loop also starts at 1. For example, with 20 numbers
                ' and 2 fixed, i16 and i15 stay 1, i14 runs 1..4 and b reaches 18: 15 ranks chosen
                ' among 18 non-fixed numbers.
                For i As Byte = DezJogo - nFisse To DezJogo - 1
                    ArrMaxCalcolo(i) = 1
                    ArrFinito(i) = 0
                Next
            End If

            ' b is the innermost loop, so each Continue For in the body skips to the next b, which
            ' drops only the current column.
            For i16 = 1 To ArrMaxCalcolo(16) : For i15 = i16 + ArrFinito(16) To ArrMaxCalcolo(15) : For i14 = i15 + ArrFinito(15) To ArrMaxCalcolo(14) : For i13 = i14 + ArrFinito(14) To ArrMaxCalcolo(13) : For i12 = i13 + ArrFinito(13) To ArrMaxCalcolo(12) : For i11 = i12 + ArrFinito(12) To ArrMaxCalcolo(11)
            For i10 = i11 + ArrFinito(11) To ArrMaxCalcolo(10) : For i9 = i10 + ArrFinito(10) To ArrMaxCalcolo(9) : For i8 = i9 + ArrFinito(9) To ArrMaxCalcolo(8) : For i7 = i8 + ArrFinito(8) To ArrMaxCalcolo(7) : For i6 = i7 + ArrFinito(7) To ArrMaxCalcolo(6)
            For i5 = i6 + ArrFinito(6) To ArrMaxCalcolo(5) : For i4 = i5 + ArrFinito(5) To ArrMaxCalcolo(4) : For i3 = i4 + ArrFinito(4) To ArrMaxCalcolo(3) : For i2 = i3 + ArrFinito(3) To ArrMaxCalcolo(2) : For i1 = i2 + ArrFinito(2) To ArrMaxCalcolo(1) : For b = i1 + ArrFinito(1) To ArrMaxCalcolo(0)

                        ' Slots 0..nFisse-1 receive only the pinned 1s. The mapping below ignores
                        ' them and fills those Tmp slots from FisseLF instead.
                        ArrCalcolo(0) = i16 : ArrCalcolo(1) = i15 : ArrCalcolo(2) = i14 : ArrCalcolo(3) = i13 : ArrCalcolo(4) = i12 : ArrCalcolo(5) = i11 : ArrCalcolo(6) = i10 : ArrCalcolo(7) = i9 : ArrCalcolo(8) = i8 : ArrCalcolo(9) = i7
                        ArrCalcolo(10) = i6 : ArrCalcolo(11) = i5 : ArrCalcolo(12) = i4 : ArrCalcolo(13) = i3 : ArrCalcolo(14) = i2 : ArrCalcolo(15) = i1 : ArrCalcolo(16) = b

                        ' conta counts columns before any check and drives the progress bar, whose
                        ' maximum came from contacolfisse().
                        conta = conta + 1
                        PBelaborazione.Value = conta
                        ' Every 1000 columns, DoEvents lets the form handle input that may set
                        ' Termina. OK returns at once, keeping the lists built so far and skipping
                        ' the final ListaColRid.Clear. Cancel resets the flag and carries on.
                        If conta Mod 1000 = 0 Then
                            System.Windows.Forms.Application.DoEvents()
                            If Termina Then
                                If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                    Return
                                Else
                                    Termina = False
                                End If
                            End If
                        End If

                        ' Fixed numbers are copied to the front of Tmp in the order of their index
                        ' in FisseLF.Fisse.
                        If nFisse > 0 Then
                            Cont = 0
                            For g As Byte = 0 To 24
                                If FisseLF.Fisse(g) > 0 Then
                                    Tmp(Cont) = FisseLF.Fisse(g)
                                    Cont += 1
                                End If
                            Next
                        End If

                        If nFisse < DezJogo Then
                            For g As Byte = nFisse To DezJogo - 1
                                Cont = 0
                                For a As Byte = 0 To 24
                                    ' And binds tighter than Or, so a number counts when it is
                                    ' selected and is either not fixed or no numbers are fixed.
                                    ' Rank ArrCalcolo(g) picks the Cont-th such number, so rank 1
                                    ' is the first eligible one.
                                    If (ArrayDezLF(a) > 0 And FisseLF.Fisse(a) = 0) Or FisseLF.NumFisse = 0 And ArrayDezLF(a) > 0 Then
                                        Cont += 1
                                        If ArrCalcolo(g) = Cont Then
                                            Tmp(g) = ArrayDezLF(a)
                                            Exit For
                                        End If
                                    End If
                                Next
                            Next
                        End If
                        ' Tmp is reused across columns and sorted in place, so the checks always
                        ' see an ascending column. Its fixed slots and each matched free slot are
                        ' written again before the next sort.
                        Array.Sort(Tmp)


                        ' Taken for combined mode, level 0 or no active conditions. Reduction runs
                        ' first: the ND variant when CbAtivarND is checked, otherwise only when
                        ' the level is above zero. A failed reduction skips the column, and one
                        ' that passes is kept if it passes Condizionamento or no conditions are
                        ' active.
                        If RadioButtonRidInsieme.Checked Or LivelloRiduzioneLF = 0 Or CondAtt = False Then
                            If CbAtivarND.Checked Then
                                If RiduzioneRidCondND(Tmp) = False Then Continue For
                            Else
                                If LivelloRiduzioneLF > 0 Then
                                    If RiduzioneRidCond(Tmp) = False Then Continue For
                                End If
                            End If
                            If Condizionamento(Tmp) = True Or CondAtt = False Then
                                AssegnaColonnaCond(Tmp)
                            End If

                        ElseIf RadioButtonRidSeparato.Checked Then
                            ' Reached only with a level above zero, conditions active and combined
                            ' mode off. Columns passing the reduction go to AssegnaColonnaRid and
                            ' are filtered after the loops.
                            If CbAtivarND.Checked Then
                                If Riduzione3ND(Tmp) Then
                                    AssegnaColonnaRid(Tmp)
                                End If
                            Else
                                If Riduzione3(Tmp) Then
                                    AssegnaColonnaRid(Tmp)
                                End If
                            End If


                        ElseIf RbPrimaFiltraDopoRiduce.Checked Then
                            ' Filter-first mode: columns passing Condizionamento are stored with
                            ' AssegnaColonnaRid and reduced in the second pass.
                            If Condizionamento(Tmp) Then AssegnaColonnaRid(Tmp)

                        End If

                    Next : Next : Next : Next : Next : Next
                Next : Next : Next : Next : Next
            Next : Next : Next : Next : Next : Next

            ' The separate and filter-first branches in the loop can only run with a level above
            ' zero and CondAtt set, so this test holds whenever they stored columns. The Count
            ' check keeps Maximum from becoming -1, and Maximum = Count-1 lets Value f reach it on
            ' the last entry.
            If RadioButtonRidSeparato.Checked And (LivelloRiduzioneLF > 0 Or CbAtivarND.Checked) And CondAtt Then
                If ListaColRid.Count <> 0 Then
                    LabelReduzindo.Text = "Filtrando números.."
                    LabelReduzindo.Refresh()
                    CombinazioniElaborateLF = 0
                    LabelElaborate.Text = CombinazioniElaborateLF
                    LabelElaborate.Refresh()
                    PBelaborazione.Value = 0
                    PBelaborazione.Maximum = ListaColRid.Count - 1
                    ' This pass does not call DoEvents, so Termina is not polled here.
                    For f As Integer = 0 To ListaColRid.Count - 1
                        If Condizionamento(ListaColRid(f).Colonna) Then AssegnaColonnaCond(ListaColRid(f).Colonna)
                        PBelaborazione.Value = f
                    Next
                End If
            ElseIf RbPrimaFiltraDopoRiduce.Checked And (LivelloRiduzioneLF > 0 Or CbAtivarND.Checked) And CondAtt Then
                If ListaColRid.Count <> 0 Then
                    LabelReduzindo.Text = "Reduzindo números.."
                    LabelReduzindo.Refresh()
                    CombinazioniElaborateLF = 0
                    LabelTotali.Text = ListaColRid.Count
                    LabelTotali.Refresh()
                    LabelElaborate.Text = CombinazioniElaborateLF
                    LabelElaborate.Refresh()
                    PBelaborazione.Value = 0
                    PBelaborazione.Maximum = ListaColRid.Count - 1
                    For g As Integer = 0 To ListaColRid.Count - 1
                        ' Same cancel check as the main loop, every 100 entries.
                        If g Mod 100 = 0 Then
                            System.Windows.Forms.Application.DoEvents()
                            If Termina Then
                                If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                                    Return
                                Else
                                    Termina = False
                                End If
                            End If
                        End If
                        ' The reduction chosen by CbAtivarND decides which filtered columns become
                        ' final through AssegnaColonnaCond.
                        If CbAtivarND.Checked Then
                            If RiduzioneRidCondND(ListaColRid(g).Colonna) Then AssegnaColonnaCond(ListaColRid(g).Colonna)
                        Else
                            If RiduzioneRidCond(ListaColRid(g).Colonna) Then AssegnaColonnaCond(ListaColRid(g).Colonna)
                        End If
                        PBelaborazione.Value = g
                    Next
                End If


            End If
        Catch ex As Exception
            ' The progress bounds, counters, conta, label text and options are joined into a
            ' "name=value&" string and passed with the exception to InviaEmailErrori. The method
            ' then shows the message, empties ListaColonne, resets the counter and returns without
            ' clearing ListaColRid.
            Dim p1 As Long = PBelaborazione.Minimum
            Dim p2 As Long = PBelaborazione.Maximum
            Dim p3 As Long = CombinazioniTotaliLF
            Dim p4 As Long = CombinazioniElaborateLF
            Dim p5 As String = LabelTotali.Text

            Dim strError As String = ""
            strError = strError & "PBelaborazione.Minimum=" & p1
            strError = strError & "&PBelaborazione.Maximum=" & p2
            strError = strError & "&CombinazioniTotaliLF=" & p3
            strError = strError & "&CombinazioniElaborateLF=" & p4
            strError = strError & "&conta=" & conta
            strError = strError & "&LabelTotali.Text=" & p5
            strError = strError & "&CbGeraComFileReduzido.Checked=" & RadioButtonReduzidos.Checked
            strError = strError & "&DezJogos=" & Format(DezJogo, "")
            InviaEmailErrori(ex, strError, True)
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            ListaColonne.Clear()
            CombinazioniElaborateLF = 0
            LabelElaborate.Text = CombinazioniElaborateLF
            Return
        End Try
        ' Only a normal finish clears the intermediate list, and the start of the next run clears
        ' it anyway.
        ListaColRid.Clear()
    End Sub


End Class
