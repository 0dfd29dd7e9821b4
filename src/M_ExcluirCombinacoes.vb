''' <summary>
''' Keeps a shared list of number sequences, each tagged with a draw id, and uses it to filter
''' combinations. AssegnaListaExcluir rebuilds the list from the dialog grid and sets the main
''' form's filter checkbox. ElaboraExcluir and VerificaExcluirCombinacoes turn a combination into
''' dash-joined text with ElementosArrayToString and compare it with each stored sequence.
''' SalvaExcluirCombinacoes and CaricaExcluirCombinacoes write and read this state as plain lines in
''' one fixed order.
''' </summary>
Module M_ExcluirCombinacoes

    Public Structure TipoListaExcluir
        Dim IndexColInicio As Integer
        Dim IndexColFim As Integer
        Dim ItemColFim As Integer
        Dim ListaExcluir As List(Of TipoListaExcluirLista)
    End Structure

    Public Structure TipoListaExcluirLista
        Dim Sorteio As Integer
        Dim Colonna As String
    End Structure

    ''' <summary>
    ''' Index fields start at -1 and the inner list is created here, so Count can be read before any
    ''' dialog use or file load.
    ''' </summary>
    Public ListaExcluir As TipoListaExcluir = New TipoListaExcluir With {.IndexColInicio = -1, .IndexColFim = -1, .ListaExcluir = New List(Of TipoListaExcluirLista)}

    ''' <summary>
    ''' When True, ElaboraExcluir compares one fixed column range exactly; when False, it looks for
    ''' each sequence anywhere in the combination.
    ''' </summary>
    Public ExcluirCombPosExata As Boolean = True

    Public Sub AssegnaListaExcluir()

        ' On cancel nothing changes; on OK the list is rebuilt from scratch, dropping earlier
        ' sequences.
        If ExcluirCombinacoes.ShowDialog = DialogResult.OK Then

            ListaExcluir.ListaExcluir.Clear()

            ListaExcluir.IndexColInicio = ExcluirCombinacoes.CbColunaX.SelectedIndex
            ListaExcluir.IndexColFim = ExcluirCombinacoes.CbColunaY.SelectedIndex

            ' Stores the item shown in the end combo, not its index; ElaboraExcluir later uses it
            ' as a column count.
            ListaExcluir.ItemColFim = ExcluirCombinacoes.CbColunaY.Items(ExcluirCombinacoes.CbColunaY.SelectedIndex)


            For x = 0 To ExcluirCombinacoes.DGVexcluir.Rows.Count - 1

                If ExcluirCombinacoes.DGVexcluir.Rows(x).Cells("Aceitar").Value = True Then

                    Dim Combinacao() As String = Nothing
                    Dim Base As Byte = 0

                    ' Columns 1 to 15 hold the numbers; only Tomato cells are taken, in column
                    ' order, so Tomato cells in columns 2 and 5 yield two values.
                    For idY As Byte = 1 To 15
                        If ExcluirCombinacoes.DGVexcluir.Rows(x).Cells(idY).Style.BackColor = Color.Tomato Then
                            ReDim Preserve Combinacao(Base)
                            Combinacao(Base) = ExcluirCombinacoes.DGVexcluir.Rows(x).Cells(idY).Value
                            Base += 1
                        End If
                    Next

                    If Combinacao Is Nothing Then Continue For

                    Dim newComb As TipoListaExcluirLista
                    newComb.Sorteio = ExcluirCombinacoes.DGVexcluir.Rows(x).Cells("Id").Value
                    ' Dash-joined to match ElementosArrayToString, e.g. 3, 7, 12 becomes "3-7-12";
                    ' a checked row without highlighted cells was skipped above.
                    newComb.Colonna = String.Join("-", Combinacao)

                    ListaExcluir.ListaExcluir.Add(newComb)

                End If
            Next

            If ListaExcluir.ListaExcluir.Count > 0 Then
                Lotofacil.CbAtivarFiltroExcluirComb.Checked = True
            Else
                Lotofacil.CbAtivarFiltroExcluirComb.Checked = False
            End If

        End If

        ' Runs whether or not the dialog was confirmed.
        M_VerificaAsteriscoAbaReducao()

    End Sub

    ''' <summary>
    ''' Returns True only when the filter is switched on and at least one sequence is stored.
    ''' </summary>
    Public Function ControllaExcluir() As Boolean

        Dim Eliminata As Boolean = False

        If ListaExcluir.ListaExcluir.Count > 0 And Lotofacil.CbAtivarFiltroExcluirComb.Checked Then
            Eliminata = True
        End If

        Return Eliminata

    End Function

    Public Sub Sub_CbAtivarFiltroExcluirComb_CheckedChanged(sender As CheckBox)

        ' Refuses to stay checked with an empty list, keeping the checkbox consistent with
        ' ControllaExcluir.
        If sender.Checked AndAlso ListaExcluir.ListaExcluir.Count = 0 Then
            MsgBox("O filtro não está configurado, nenhuma linha foi selecionada!", MsgBoxStyle.Exclamation)
            sender.Checked = False
        End If

        M_VerificaAsteriscoAbaReducao()

    End Sub

    ''' <summary>
    ''' Returns False when Col matches a stored sequence and True otherwise, including when the
    ''' filter is off or empty; the loops stop at the first match.
    ''' </summary>
    Public Function ElaboraExcluir(Col() As Byte) As Boolean

        Dim Eliminata As Boolean = True

        If ListaExcluir.ListaExcluir.Count > 0 And Lotofacil.CbAtivarFiltroExcluirComb.Checked Then

            If Not ExcluirCombPosExata Then

                Dim SerieSorteio As String = ElementosArrayToString(Col, 0, Col.Length - 1)

                For x = 0 To ListaExcluir.ListaExcluir.Count - 1
                    ' Dashes on both sides force whole-number matches: "-1-3-7-" contains "-3-7-",
                    ' while "-13-7-" does not.
                    If ("-" & SerieSorteio & "-").Contains("-" & ListaExcluir.ListaExcluir(x).Colonna & "-") Then
                        Eliminata = False
                        Exit For
                    End If
                Next

            Else

                Dim X1 As Byte = ListaExcluir.IndexColInicio
                ' The end column is capped at 15 and made zero-based; with ItemColFim 20 and
                ' IndexColInicio 2 the range is elements 2 through 14.
                Dim Y1 As Byte = Math.Min(CByte(ListaExcluir.ItemColFim), 15) - 1

                Dim SerieSorteio As String = ElementosArrayToString(Col, X1, Y1)

                For x = 0 To ListaExcluir.ListaExcluir.Count - 1
                    If SerieSorteio = ListaExcluir.ListaExcluir(x).Colonna Then
                        Eliminata = False
                        Exit For
                    End If
                Next

            End If

        End If

        Return Eliminata

    End Function

    ''' <summary>
    ''' The line order must match what CaricaExcluirCombinacoes reads back; each sequence is written
    ''' as id#sequence.
    ''' </summary>
    Public Sub SalvaExcluirCombinacoes(SW As IO.StreamWriter)

        SW.WriteLine("Excluir")
        SW.WriteLine(ListaExcluir.IndexColInicio)
        SW.WriteLine(ListaExcluir.IndexColFim)
        SW.WriteLine(ListaExcluir.ItemColFim)
        SW.WriteLine(ExcluirCombPosExata)
        SW.WriteLine(Lotofacil.CbAtivarFiltroExcluirComb.Checked)
        SW.WriteLine(ListaExcluir.ListaExcluir.Count)
        If ListaExcluir.ListaExcluir.Count > 0 Then
            For x = 0 To ListaExcluir.ListaExcluir.Count - 1
                SW.WriteLine(ListaExcluir.ListaExcluir(x).Sorteio & "#" & ListaExcluir.ListaExcluir(x).Colonna)
            Next
        End If

    End Sub

    Public Sub CaricaExcluirCombinacoes(ByRef SR As IO.StreamReader, verFile As Integer, ByRef SS1 As String)

        ListaExcluir.ListaExcluir.Clear()

        ' Below format 77 there is no section and defaults are restored; format 77 lacks the two
        ' lines read from 78 on.
        If verFile >= 77 Then
            SR.ReadLine() 'nome linha
            ListaExcluir.IndexColInicio = SR.ReadLine
            ListaExcluir.IndexColFim = SR.ReadLine
            If verFile >= 78 Then
                ListaExcluir.ItemColFim = SR.ReadLine
                ExcluirCombPosExata = SR.ReadLine
            End If
            Dim AtivaFiltro As Boolean = SR.ReadLine
            Dim TotItems As Integer = Val(SR.ReadLine)
            If TotItems > 0 Then
                For x = 0 To TotItems - 1
                    Dim Riga() As String = SR.ReadLine.Split("#"c)
                    Dim newComb As TipoListaExcluirLista
                    newComb.Sorteio = Val(Riga(0))
                    newComb.Colonna = Riga(1)
                    ListaExcluir.ListaExcluir.Add(newComb)
                Next
            End If
            Lotofacil.CbAtivarFiltroExcluirComb.Checked = AtivaFiltro
            ExcluirCombinacoes.Dispose()
        Else
            ListaExcluir.IndexColInicio = -1
            ListaExcluir.IndexColFim = -1
            ExcluirCombPosExata = True
        End If

    End Sub

    ''' <summary>
    ''' Joins Ar(X1) through Ar(Y1) with dashes and no trailing dash; if Y1 is below X1 the result
    ''' is empty.
    ''' </summary>
    Public Function ElementosArrayToString(Ar() As Byte, X1 As Byte, Y1 As Byte) As String

        Dim TestoW As String = ""
        For a = X1 To Y1
            TestoW &= Ar(a)
            If a < Y1 Then TestoW &= "-"
        Next

        Return TestoW

    End Function

    ''' <summary>
    ''' Unlike ElaboraExcluir, it adds one report line per matching sequence and always matches
    ''' anywhere in the combination.
    ''' </summary>
    Public Function VerificaExcluirCombinacoes(ColSorteio() As Byte) As String

        Dim Testo As String = ""

        If Lotofacil.CbAtivarFiltroExcluirComb.Checked And ListaExcluir.ListaExcluir.Count > 0 Then

            Dim SerieSorteio As String = ElementosArrayToString(ColSorteio, 0, ColSorteio.Length - 1)

            For x = 0 To ListaExcluir.ListaExcluir.Count - 1
                If ("-" & SerieSorteio & "-").Contains("-" & ListaExcluir.ListaExcluir(x).Colonna & "-") Then
                    Testo &= "Excluir combinações: Sorteio " & ListaExcluir.ListaExcluir(x).Sorteio & ", Combinação " & ListaExcluir.ListaExcluir(x).Colonna & vbCrLf
                End If
            Next
        End If

        Return Testo

    End Function

End Module
