' Serializes the program's current game settings, filters and generated combinations into one text
' block. A single function reads module-level state and controls on the Lotofacil form, and
' appends each value to one string through ChrBR, in a fixed order. Each section starts with a
' literal label and is followed by its values. Most numeric arrays become strings of digits joined
' with no separator, while lists of numbers become characters offset by 33. Which optional blocks
' appear depends on the file version, the Div2345 mode, the user name and Paspartu, so later
' fields shift position with those settings.
Imports System.Data.OleDb
Imports System.Management
Imports TelriLix.Pulo3x5
Imports ICSharpCode.SharpZipLib.Zip
Imports TelriLix.Filtro
Imports TelriLix.LinhasColunas
Imports TelriLix.RepLC
Imports TelriLix.RepGruposA
Imports TelriLix.MaxD
Imports TelriLix.Posizione
Imports TelriLix.Algarismos
Imports TelriLix.Carica
Imports TelriLix.Opzioni, System.ComponentModel, TelriLix.Quadrante
Imports TelriLix.RidS
Imports TelriLix.ElaboraAleatorio
Imports TelriLix.Aleatorio
Imports TelriLix.Conjunto
Imports TelriLix.Afinidade
Imports TelriLix.AsynchronousFunzioni
Imports System.Collections.Concurrent
Imports TelriLix.Fisse
Imports TelriLix.Pari
Imports TelriLix.Regras
Imports TelriLix.Consec
Imports TelriLix.Somma2
Imports TelriLix.Rip
Imports TelriLix.ZeroUm
Imports TelriLix.Pulso
Imports TelriLix.DezenasLinhasColunas
Imports TelriLix.ImparesConsecutivos
Partial Module ModuleGlobale

    ''' <summary>
    ''' Has no declared return type, so it returns Object; the value is always the FO string. Every
    ''' section reads shared module state, so that state must already be filled, and each array
    ''' needs the length its loop expects. Any exception ends the dump early, but the text built so
    ''' far is still returned.
    ''' </summary>
    Public Function Fechamento()

        ' Declared outside the Try so that the Catch block can append the error and the final
        ' Return can hand back whatever was built before a failure.
        Dim FO As String = ""

        Try

            Dim Stringa1 As String = ""

            FO = FO & ChrBR(VersioneFileLF)

            FO = FO & ChrBR("DezJogos")
            FO = FO & ChrBR(DezJogo)

            FO = FO & ChrBR("ArrayDezLF")

            For k As Byte = 0 To ArrayDezLF.Length - 1

                ' Each byte is shifted by 33 into a single printable character: 0 becomes "!", 1
                ' becomes a double quote, and 25 becomes ":". One character per number keeps the
                ' line as long as the array.
                Stringa1 = Stringa1 & Chr(ArrayDezLF(k) + 33)

            Next

            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Div2345")
            FO = FO & ChrBR(Div2345)
            ' Mode 2 appends three fields (the total combinations, the Excel file name and the
            ' sheet name), and mode 3 appends one field (the text of the reduction-path box). Any
            ' other value adds nothing after the mode itself, so the next label follows directly.
            If Div2345 = 2 Or Div2345 = 3 Then
                If Div2345 = 2 Then
                    FO = FO & ChrBR(CombinazioniTotaliLF)
                    FO = FO & ChrBR(NomeFileExcel)
                    FO = FO & ChrBR(NomeFoglioExcel)
                End If
                If Div2345 = 3 Then
                    FO = FO & ChrBR(Lotofacil.TextBoxCaricaPercorsoReduzidos.Text)
                End If
            End If

            FO = FO & ChrBR("Aleatorio")
            FO = FO & ChrBR(Lotofacil.CbAtivarElaboraAleatorio.Checked)

            ' A non-numeric entry in the box is stored as the literal "null", so this slot always
            ' holds exactly one entry.
            If IsNumeric(Lotofacil.TbApostasAleatorias.Text) = True Then
                FO = FO & ChrBR(Trim(Lotofacil.TbApostasAleatorias.Text))
            Else
                FO = FO & ChrBR("null")
            End If

            FO = FO & ChrBR("nivelred")
            FO = FO & ChrBR(LivelloRiduzioneLF)
            FO = FO & ChrBR(Lotofacil.RadioButtonRidInsieme.Checked)
            FO = FO & ChrBR(Lotofacil.RadioButtonRidSeparato.Checked)
            FO = FO & ChrBR(Lotofacil.RbPrimaFiltraDopoRiduce.Checked)

            ' The whole Conjuntos block, label included, is written only for the two listed user
            ' names, compared in lower case, or when Paspartu is True. Otherwise the next label in
            ' the output is "filtros".
            If LCase(UserName) = "operador1" Or LCase(UserName) = "operador2" Or Paspartu = True Then

                FO = FO & ChrBR("Conjuntos")

                ' A Nothing array is written as a count of 0 with nothing after it; otherwise the
                ' count comes first, so the number of following records is known.
                If IsNothing(Conjuntos.Conjuntos) Then
                    FO = FO & ChrBR(0)
                Else
                    FO = FO & ChrBR(Conjuntos.Conjuntos.Length)

                    For i As Integer = 0 To Conjuntos.Conjuntos.Length - 1

                        ' The label carries the index, for example "Conjunto 0", followed by the
                        ' name, the exception string, the sums string, then the group count.
                        FO = FO & ChrBR("Conjunto " & i)
                        FO = FO & ChrBR(Conjuntos.Conjuntos(i).Nome)
                        FO = FO & ChrBR(Conjuntos.Conjuntos(i).StringaExcecoes)
                        FO = FO & ChrBR(Conjuntos.Conjuntos(i).StringaSomasQuantidades)

                        ' A set with no groups writes 0. Otherwise each group takes three entries:
                        ' FiltroPers, then the NumeriCond digits, then the QuantitaCond digits.
                        If IsNothing(Conjuntos.Conjuntos(i).Grupos) Then
                            FO = FO & ChrBR(0)
                        Else
                            FO = FO & ChrBR(Conjuntos.Conjuntos(i).Grupos.Length)

                            For c As Integer = 0 To Conjuntos.Conjuntos(i).Grupos.Length - 1

                                FO = FO & ChrBR(Conjuntos.Conjuntos(i).Grupos(c).FiltroPers)

                                ' Must be cleared here because Stringa1 still holds the previous
                                ' line's content (at first, the encoded ArrayDezLF), and appending
                                ' would carry it over.
                                Stringa1 = ""

                                For kc As Byte = 0 To Conjuntos.Conjuntos(i).Grupos(c).NumeriCond.Length - 1
                                    ' Values are joined with no separator, so for example {1, 0,
                                    ' 3} becomes "103".
                                    Stringa1 = Stringa1 & Format(Conjuntos.Conjuntos(i).Grupos(c).NumeriCond(kc))
                                Next

                                FO = FO & ChrBR(Stringa1)

                                Stringa1 = ""

                                For kc As Byte = 0 To Conjuntos.Conjuntos(i).Grupos(c).QuantitaCond.Length - 1
                                    Stringa1 = Stringa1 & Format(Conjuntos.Conjuntos(i).Grupos(c).QuantitaCond(kc))
                                Next

                                FO = FO & ChrBR(Stringa1)

                            Next

                        End If


                    Next

                End If

            End If


            FO = FO & ChrBR("filtros")
            ' Same count-then-records pattern as above. With GruppoCondLF set to Nothing, a single
            ' 0 follows the label.
            If IsNothing(GruppoCondLF) Then
                FO = FO & ChrBR(0)
            Else
                FO = FO & ChrBR(GruppoCondLF.Length)

                For kT As Integer = 0 To GruppoCondLF.Length - 1
                    Stringa1 = ""
                    Stringa1 = Stringa1 & Format(GruppoCondLF(kT).FiltroPers)
                    FO = FO & ChrBR(Stringa1)
                    Stringa1 = ""
                    ' Always writes exactly 25 NumeriCond values whatever the array length, so
                    ' each NumeriCond needs at least 25 elements.
                    For k As Byte = 0 To 24
                        Stringa1 = Stringa1 & Format(GruppoCondLF(kT).NumeriCond(k))
                    Next
                    FO = FO & ChrBR(Stringa1)
                    Stringa1 = ""
                    For k As Byte = 0 To GruppoCondLF(kT).QuantitaCond.Length - 1
                        Stringa1 = Stringa1 & Format(GruppoCondLF(kT).QuantitaCond(k))
                    Next
                    FO = FO & ChrBR(Stringa1)
                    ' Each filtros record is four entries: FiltroPers, 25 NumeriCond digits, the
                    ' QuantitaCond digits and the Attivo flag.
                    FO = FO & ChrBR(GruppoCondLF(kT).Attivo)
                Next
            End If

            FO = FO & ChrBR("filtrosB")

            ' Each filtrosB record is four entries in this order: present numbers, absent numbers,
            ' quantities, and the Attivo flag.
            If IsNothing(GruppoCondB) Then
                FO = FO & ChrBR(0)
            Else
                FO = FO & ChrBR(GruppoCondB.Length)

                For kT As Integer = 0 To GruppoCondB.Length - 1

                    Stringa1 = ""

                    For m As Byte = 0 To GruppoCondB(kT).NumeriPresenti.Length - 1
                        Stringa1 = Stringa1 & Format(GruppoCondB(kT).NumeriPresenti(m))
                    Next

                    FO = FO & ChrBR(Stringa1)

                    Stringa1 = ""

                    For m As Byte = 0 To GruppoCondB(kT).NumeriAssenti.Length - 1
                        Stringa1 = Stringa1 & Format(GruppoCondB(kT).NumeriAssenti(m))
                    Next

                    FO = FO & ChrBR(Stringa1)

                    Stringa1 = ""
                    For m As Byte = 0 To GruppoCondB(kT).Quantita.Length - 1
                        Stringa1 = Stringa1 & Format(GruppoCondB(kT).Quantita(m))
                    Next

                    FO = FO & ChrBR(Stringa1)

                    FO = FO & ChrBR(GruppoCondB(kT).Attivo)

                Next
            End If


            ' The afinidade block exists only when the version value is 18 or higher. It holds a
            ' count, then three entries per item: NumeroBase, the NumeriAf digits and the Quantita
            ' digits.
            If TrasformaVersioneFile(VersioneFileLF) >= 18 Then

                FO = FO & ChrBR("afinidade")
                If IsNothing(Afinidade) Then
                    FO = FO & ChrBR(0)
                Else
                    FO = FO & ChrBR(Afinidade.Length)

                    For kT As Integer = 0 To Afinidade.Length - 1

                        FO = FO & ChrBR(Afinidade(kT).NumeroBase)

                        Stringa1 = ""

                        For m As Byte = 0 To Afinidade(kT).NumeriAf.Length - 1
                            Stringa1 = Stringa1 & Format(Afinidade(kT).NumeriAf(m))
                        Next

                        FO = FO & ChrBR(Stringa1)

                        Stringa1 = ""

                        For m As Byte = 0 To Afinidade(kT).Quantita.Length - 1
                            Stringa1 = Stringa1 & Format(Afinidade(kT).Quantita(m))
                        Next

                        FO = FO & ChrBR(Stringa1)

                    Next
                End If
            End If


            FO = FO & ChrBR("fixas")
            Stringa1 = ""
            ' Exactly 25 fixed-number flags, each shifted by 33 into one character, like
            ' ArrayDezLF.
            For k As Byte = 0 To 24
                Stringa1 = Stringa1 & Chr(FisseLF.Fisse(k) + 33)
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("pares")

            Stringa1 = ""

            For K As Byte = 0 To PariLF.Pari.Length - 1
                Stringa1 = Stringa1 & Format(PariLF.Pari(K))
            Next

            FO = FO & ChrBR(Stringa1)

            ' Line and column rule blocks appear only for version 20 or higher. No count is
            ' written, so the number of rule entries comes from the array lengths in use.
            If TrasformaVersioneFile(VersioneFileLF) >= 20 Then

                FO = FO & ChrBR("RegraL")

                For k As Byte = 0 To RegraLinhas.Regra.Length - 1
                    ' Pares, Impares and Igual are joined with no separator into one entry per
                    ' rule.
                    FO = FO & ChrBR(RegraLinhas.Regra(k).Pares & RegraLinhas.Regra(k).Impares & RegraLinhas.Regra(k).Igual)
                Next

                Stringa1 = ""

                ' All QuebraRegra values go on one line after the per-rule entries.
                For k As Byte = 0 To RegraLinhas.QuebraRegra.Length - 1
                    Stringa1 = Stringa1 & Format(RegraLinhas.QuebraRegra(k))
                Next

                FO = FO & ChrBR(Stringa1)

                FO = FO & ChrBR("RegraC")

                For k As Byte = 0 To RegraColunas.Regra.Length - 1
                    FO = FO & ChrBR(RegraColunas.Regra(k).Pares & RegraColunas.Regra(k).Impares & RegraColunas.Regra(k).Igual)
                Next

                Stringa1 = ""

                For k As Byte = 0 To RegraColunas.QuebraRegra.Length - 1
                    Stringa1 = Stringa1 & Format(RegraColunas.QuebraRegra(k))
                Next

                FO = FO & ChrBR(Stringa1)

            End If

            FO = FO & ChrBR("somas2")

            Stringa1 = ""

            ' The counter is an Integer here rather than a Byte, so Somas is not limited to 256
            ' elements.
            For K As Integer = 0 To Somas2.Somas.Length - 1
                Stringa1 = Stringa1 & Format(Somas2.Somas(K))
            Next

            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("consecutivos")

            ' One line per Consecutivos2 element, each holding that element's Quantita digits; no
            ' count is written before them.
            For k As Byte = 0 To Consecutivos2.Length - 1

                Stringa1 = ""

                For m As Byte = 0 To Consecutivos2(k).Quantita.Length - 1

                    Stringa1 = Stringa1 & Format(Consecutivos2(k).Quantita(m))

                Next

                FO = FO & ChrBR(Stringa1)

            Next

            FO = FO & ChrBR("linhas/colunas")

            ' One line per row, holding that row's column values as digits.
            For k As Byte = 0 To LinhasColunas.Linhas.Length - 1

                Stringa1 = ""

                For m As Byte = 0 To LinhasColunas.Linhas(k).Colunas.Length - 1

                    Stringa1 = Stringa1 & Format(LinhasColunas.Linhas(k).Colunas(m))

                Next

                FO = FO & ChrBR(Stringa1)

            Next

            FO = FO & ChrBR("repetiçoes")

            ' The reference draw comes before the repetition counts; the same order is used in the
            ' repetiçõesSD and RepMesmaP blocks.
            FO = FO & ChrBR(SorteioDeReferenciaRep)
            Stringa1 = ""
            For k As Byte = 0 To Repeticoes.Repet.Length - 1
                Stringa1 = Stringa1 & Format(Repeticoes.Repet(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("repetiçõesSD")

            FO = FO & ChrBR(RepeticoesSomaDiff.Sorteio)
            Stringa1 = ""
            For k As Byte = 0 To RepeticoesSomaDiff.Repet.Length - 1
                Stringa1 = Stringa1 & Format(RepeticoesSomaDiff.Repet(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("RepMesmaP")

            FO = FO & ChrBR(RepMesmaP.SorteioDeReferencia)

            Stringa1 = ""

            ' Rep1 and Rep2 are written as two separate lines, in that order.
            For k As Byte = 0 To RepMesmaP.Rep1.Rep.Length - 1
                Stringa1 = Stringa1 & Format(RepMesmaP.Rep1.Rep(k))
            Next

            FO = FO & ChrBR(Stringa1)

            Stringa1 = ""

            For k As Byte = 0 To RepMesmaP.Rep2.Rep.Length - 1
                Stringa1 = Stringa1 & Format(RepMesmaP.Rep2.Rep(k))
            Next

            FO = FO & ChrBR(Stringa1)

            ' The two range controls are joined with "|", for example 3 and 7 give "3|7". The
            ' RepetTodosA values follow on the next line.
            FO = FO & ChrBR(Lotofacil.NUDRepInA.Value & "|" & Lotofacil.NUDRepFimA.Value)

            Stringa1 = ""

            For k As Byte = 0 To Repeticoes.RepetTodosA.Length - 1
                Stringa1 = Stringa1 & Format(Repeticoes.RepetTodosA(k))
            Next

            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR(Lotofacil.NUDRepInB.Value & "|" & Lotofacil.NUDRepFimB.Value)

            Stringa1 = ""

            For k As Byte = 0 To Repeticoes.RepetTodosB.Length - 1
                Stringa1 = Stringa1 & Format(Repeticoes.RepetTodosB(k))
            Next

            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("repeticoes em grupos")

            ' After the reference draw come all Repetidos lines, then all NonRepetidos lines, with
            ' no counts, so the array lengths set the layout.
            FO = FO & ChrBR(SorteioDeReferenciaRepGA)

            For k As Byte = 0 To RepeticoesGruposA.Repetidos.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To RepeticoesGruposA.Repetidos(k).Grupo.Length - 1
                    Stringa1 = Stringa1 & Format(RepeticoesGruposA.Repetidos(k).Grupo(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            For k As Byte = 0 To RepeticoesGruposA.NonRepetidos.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To RepeticoesGruposA.NonRepetidos(k).Grupo.Length - 1
                    Stringa1 = Stringa1 & Format(RepeticoesGruposA.NonRepetidos(k).Grupo(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("repeticoes em grupos 2")

            FO = FO & ChrBR(SorteioDeReferenciaRepGB)

            For k As Byte = 0 To RepeticoesGruposB.Repetidos.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To RepeticoesGruposB.Repetidos(k).Grupo.Length - 1
                    Stringa1 = Stringa1 & Format(RepeticoesGruposB.Repetidos(k).Grupo(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            For k As Byte = 0 To RepeticoesGruposB.NonRepetidos.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To RepeticoesGruposB.NonRepetidos(k).Grupo.Length - 1
                    Stringa1 = Stringa1 & Format(RepeticoesGruposB.NonRepetidos(k).Grupo(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("distancia")

            Stringa1 = ""
            ' MaxD takes one line, then there is one line per PulosM group.
            For k As Byte = 0 To MaxDistanza.MaxD.Length - 1
                Stringa1 = Stringa1 & Format(MaxDistanza.MaxD(k))
            Next
            FO = FO & ChrBR(Stringa1)

            For k As Byte = 0 To MaxDistanza.PulosM.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To MaxDistanza.PulosM(k).GruposPulo.Length - 1
                    Stringa1 = Stringa1 & Format(MaxDistanza.PulosM(k).GruposPulo(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("Pulo")

            ' One line per Pulo entry, each holding its Matrice values as digits.
            For k As Byte = 0 To Pulo.Pulo.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To Pulo.Pulo(k).Matrice.Length - 1
                    Stringa1 = Stringa1 & Format(Pulo.Pulo(k).Matrice(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("RegraPulo")
            Stringa1 = ""
            For k As Byte = 0 To RegrasPulo.Quantita.Length - 1
                Stringa1 = Stringa1 & Format(RegrasPulo.Quantita(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Pulo3x5")
            ' The Pulo3x5 matrices are written first and the Totais line last. The "posiçao" label
            ' follows directly after.
            For k As Byte = 0 To Pulo3x5.Pulo.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To Pulo3x5.Pulo(k).Matrice.Length - 1
                    Stringa1 = Stringa1 & Format(Pulo3x5.Pulo(k).Matrice(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            Stringa1 = ""
            For k As Byte = 0 To Pulo3x5.Totais.Length - 1
                Stringa1 = Stringa1 & Format(Pulo3x5.Totais(k))
            Next
            FO = FO & ChrBR(Stringa1)
            FO = FO & ChrBR("posiçao")

            ' One line per position entry, each built from its inner Posizione array.
            For k As Byte = 0 To Posizione.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To Posizione(k).Posizione.Length - 1
                    Stringa1 = Stringa1 & Format(Posizione(k).Posizione(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("RegraPosições")
            Stringa1 = ""
            For k As Byte = 0 To RegraPosizione.Quantita.Length - 1
                Stringa1 = Stringa1 & Format(RegraPosizione.Quantita(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Repetições L/C")
            ' The reference draw comes first, then the line repetitions and then the column
            ' repetitions.
            FO = FO & ChrBR(RepeticoesLC.SorteioDeReferencia)
            Stringa1 = ""
            For k As Byte = 0 To RepeticoesLC.RepeticoesL.Repeticoes.Length - 1
                Stringa1 = Stringa1 & Format(RepeticoesLC.RepeticoesL.Repeticoes(k))
            Next
            FO = FO & ChrBR(Stringa1)
            Stringa1 = ""
            For k As Byte = 0 To RepeticoesLC.RepeticoesC.Repeticoes.Length - 1
                Stringa1 = Stringa1 & Format(RepeticoesLC.RepeticoesC.Repeticoes(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("CSN")
            Stringa1 = ""
            For k As Byte = 0 To CSN.GruppiLiberi.Valori.Length - 1
                ' Each pair is written as lower|upper, with "#" between pairs but not after the
                ' last, for example (1,5),(6,9) give "1|5#6|9".
                Stringa1 = Stringa1 & CSN.GruppiLiberi.Valori(k).Inferiore & "|" & CSN.GruppiLiberi.Valori(k).Superiore
                If k <> CSN.GruppiLiberi.Valori.Length - 1 Then
                    Stringa1 = Stringa1 & "#"
                End If
            Next

            FO = FO & ChrBR(Stringa1)
            Stringa1 = ""
            ' The determined CSN values go on one digit line after the free ranges.
            For k As Byte = 0 To CSN.GruppiDeterm.ArrayCsn.Length - 1
                Stringa1 = Stringa1 & Format(CSN.GruppiDeterm.ArrayCsn(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("NovesFora")
            Stringa1 = ""
            ' All NovesFora values go on one line.
            For k As Byte = 0 To NovesFora.NovesF.Length - 1
                Stringa1 = Stringa1 & Format(NovesFora.NovesF(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Algarismos")
            ' One line per Algarismo entry, then a single line for all quadrant values.
            For k As Byte = 0 To Algarismos.Algarismo.Length - 1
                Stringa1 = ""
                For kR As Byte = 0 To Algarismos.Algarismo(k).Matrice.Length - 1
                    Stringa1 = Stringa1 & Format(Algarismos.Algarismo(k).Matrice(kR))
                Next
                FO = FO & ChrBR(Stringa1)
            Next
            FO = FO & ChrBR("Quadrantes")
            Stringa1 = ""
            For k As Byte = 0 To Quadrantes.Quad.Length - 1
                Stringa1 = Stringa1 & Format(Quadrantes.Quad(k))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Limitador")

            ' The reference draw is followed by five checkbox states in this fixed order: pairs,
            ' repetition 1, repetition 2, nines-out, quadrants.
            FO = FO & ChrBR(SorteioDeReferenciaLimitador)

            FO = FO & ChrBR(Lotofacil.CbLimitadorPares.Checked)
            FO = FO & ChrBR(Lotofacil.CbLimitadorRep1.Checked)
            FO = FO & ChrBR(Lotofacil.CbLimitadorRep2.Checked)
            FO = FO & ChrBR(Lotofacil.CbLimitadorNoveFora.Checked)
            FO = FO & ChrBR(Lotofacil.CbLimitadorQuadrantes.Checked)


            Stringa1 = ""
            ' The three lines below are parallel: Estatistica, Soma and ZeroUm for the same index
            ' k, each joined with "-", for example "2-0-1".
            For k As Byte = 0 To Limitador.ArLimitador.Length - 1
                Stringa1 = Stringa1 & Format(Limitador.ArLimitador(k).Estatistica)
                If k <> Limitador.ArLimitador.Length - 1 Then
                    Stringa1 = Stringa1 & "-"
                End If
            Next
            FO = FO & ChrBR(Stringa1)

            Stringa1 = ""
            For k As Byte = 0 To Limitador.ArLimitador.Length - 1
                Stringa1 = Stringa1 & Format(Limitador.ArLimitador(k).Soma)
                If k <> Limitador.ArLimitador.Length - 1 Then
                    Stringa1 = Stringa1 & "-"
                End If
            Next
            FO = FO & ChrBR(Stringa1)

            Stringa1 = ""

            For k As Byte = 0 To Limitador.ArLimitador.Length - 1
                Stringa1 = Stringa1 & Format(Limitador.ArLimitador(k).ZeroUm)
                If k <> Limitador.ArLimitador.Length - 1 Then
                    Stringa1 = Stringa1 & "-"
                End If
            Next

            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("PulosInternosC")

            ' This section and the next three share one shape: one line per group's
            ' QuantidadeDeGrupos, then one Totais line.
            For k As Byte = 0 To PulosInternosColunas.Grupos.Length - 1

                Stringa1 = ""
                For kC As Byte = 0 To PulosInternosColunas.Grupos(k).QuantidadeDeGrupos.Length - 1
                    Stringa1 = Stringa1 & Format(PulosInternosColunas.Grupos(k).QuantidadeDeGrupos(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            Stringa1 = ""
            For kC As Byte = 0 To PulosInternosColunas.Totais.Totais.Length - 1
                Stringa1 = Stringa1 & Format(PulosInternosColunas.Totais.Totais(kC))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("PulosExternosC")
            For k As Byte = 0 To PulosExternosColunas.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To PulosExternosColunas.Grupos(k).QuantidadeDeGrupos.Length - 1
                    Stringa1 = Stringa1 & Format(PulosExternosColunas.Grupos(k).QuantidadeDeGrupos(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            Stringa1 = ""
            For kC As Byte = 0 To PulosExternosColunas.Totais.Totais.Length - 1
                Stringa1 = Stringa1 & Format(PulosExternosColunas.Totais.Totais(kC))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("PulosInternosL")
            For k As Byte = 0 To PulosInternosLinhas.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To PulosInternosLinhas.Grupos(k).QuantidadeDeGrupos.Length - 1
                    Stringa1 = Stringa1 & Format(PulosInternosLinhas.Grupos(k).QuantidadeDeGrupos(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next
            Stringa1 = ""
            For kC As Byte = 0 To PulosInternosLinhas.Totais.Totais.Length - 1
                Stringa1 = Stringa1 & Format(PulosInternosLinhas.Totais.Totais(kC))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("PulosExternosL")
            For k As Byte = 0 To PulosExternosLinhas.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To PulosExternosLinhas.Grupos(k).QuantidadeDeGrupos.Length - 1
                    Stringa1 = Stringa1 & Format(PulosExternosLinhas.Grupos(k).QuantidadeDeGrupos(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next
            Stringa1 = ""
            For kC As Byte = 0 To PulosExternosLinhas.Totais.Totais.Length - 1
                Stringa1 = Stringa1 & Format(PulosExternosLinhas.Totais.Totais(kC))
            Next
            FO = FO & ChrBR(Stringa1)

            FO = FO & ChrBR("Opostos")

            ' One line per opposite group, each holding its Oposto values.
            For k As Byte = 0 To Opostos.Grupos.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To Opostos.Grupos.Grupos(k).Oposto.Length - 1
                    Stringa1 = Stringa1 & Format(Opostos.Grupos.Grupos(k).Oposto(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("ParesC")
            ' Even and odd consecutive groups are written one line per group, in that order.
            For k As Byte = 0 To ParesConsecutivos.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To ParesConsecutivos.Grupos(k).Matrice.Length - 1
                    Stringa1 = Stringa1 & Format(ParesConsecutivos.Grupos(k).Matrice(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("ImparesC")
            For k As Byte = 0 To ImparesConsecutivos.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To ImparesConsecutivos.Grupos(k).Matrice.Length - 1
                    Stringa1 = Stringa1 & Format(ImparesConsecutivos.Grupos(k).Matrice(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next


            FO = FO & ChrBR("DezenasXlinhas")
            ' One line per group for lines, then the same for columns.
            For k As Byte = 0 To DezenasXLinhas.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To DezenasXLinhas.Grupos(k).Quantidade.Length - 1
                    Stringa1 = Stringa1 & Format(DezenasXLinhas.Grupos(k).Quantidade(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("DezenasXcolunas")
            For k As Byte = 0 To DezenasXColunas.Grupos.Length - 1
                Stringa1 = ""
                For kC As Byte = 0 To DezenasXColunas.Grupos(k).Quantidade.Length - 1
                    Stringa1 = Stringa1 & Format(DezenasXColunas.Grupos(k).Quantidade(kC))
                Next
                FO = FO & ChrBR(Stringa1)
            Next

            FO = FO & ChrBR("Excel/Txt")

            ' The count of Excel/Txt columns is written first, then one encoded line per column,
            ' shifted by 33 like ArrayDezLF. An empty list writes just 0.
            If ColonneExcelList.Count <> 0 Then
                FO = FO & ChrBR(ColonneExcelList.Count)
                For k As Integer = 0 To ColonneExcelList.Count - 1
                    Stringa1 = ""
                    For kD As Byte = 0 To ColonneExcelList(k).Colonna.Length - 1
                        Stringa1 = Stringa1 & Chr(ColonneExcelList(k).Colonna(kD) + 33)
                    Next
                    FO = FO & ChrBR(Stringa1)
                Next
            Else
                FO = FO & ChrBR(0)
            End If

            ' "start" is written with no value of its own and marks the start of the generated
            ' combinations block.
            FO = FO & ChrBR("start")

            FO = FO & ChrBR("combinaçoes")
            ' The counters are Integer so the list can exceed 256 combinations. An empty list
            ' writes only 0.
            If ListaColonne.Count <> 0 Then
                FO = FO & ChrBR(ListaColonne.Count)
                For k As Integer = 0 To ListaColonne.Count - 1
                    Dim Stringa As String = ""
                    ' Only the first DezJogo numbers of each Colonna are written, so with DezJogo
                    ' 15 every combination is 15 characters, each shifted by 33.
                    For j As Byte = 0 To DezJogo - 1
                        Stringa = Stringa & Chr(ListaColonne(k).Colonna(j) + 33)
                    Next
                    FO = FO & ChrBR(Stringa)
                Next
            Else
                FO = FO & ChrBR(0)
            End If


        Catch ex As Exception

            ' On any exception an error line is appended, then the message text, with no ChrBR
            ' applied to it. The result keeps everything written before the failure.
            FO = FO & ChrBR("Errore: TelriLix, Form:ModuleGlobale, funcion:Fechamento")
            FO = FO & ex.Message

        End Try

        ' Returned on both paths, so callers get either the full dump or a partial one ending in
        ' the error text.
        Return FO

    End Function


End Module
