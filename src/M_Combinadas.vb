''' <summary>
''' Holds the option flags and the filtering logic that decides whether a column of numbers passes
''' the active condition groups in GruppoCondB, plus the enabling of the matching editing controls
''' on FormBratevia. Both filter functions score each active group the same way, then look up that
''' score in the group's Quantita table, where zero marks a disallowed score. ElaboraCombinadas
''' rejects a column only after more failing groups than Erros_GruppoCombinadas allows.
''' ElaboraCombinadasBratevia2 ignores that tolerance and reads Combinadas_GerarSeparado to choose
''' between requiring every group and accepting any single matching group.
''' </summary>
Module M_Combinadas

    ''' <summary>
    ''' Switches ElaboraCombinadasBratevia2 from "every active group must allow its score" to "one
    ''' active group whose Quantita entry is exactly 1 is enough".
    ''' </summary>
    Public Combinadas_GerarSeparado As Boolean = False
    Public Combinadas_GerarInvertido As Boolean = False
    Public Combinadas_ProcessaFiltrosBratevia As Boolean = False
    Public Combinadas_NaoSalvarNaMemoria As Boolean = False
    ''' <summary>
    ''' How many failing active groups ElaboraCombinadas tolerates; left at its default of 0, the
    ''' first failing group rejects the column.
    ''' </summary>
    Public Erros_GruppoCombinadas As Integer


    ''' <summary>
    ''' Keeps the form's editing panels in step with GruppoCondB, so it should run whenever the
    ''' group array is replaced or cleared. With no groups it disables all four panels and leaves
    ''' the selector limits as they were.
    ''' </summary>
    Public Sub AssegnaNUdsFormBratevia()

        If IsNothing(GruppoCondB) Then
            FormBratevia.PanelExportar.Enabled = False
            FormBratevia.PanelAlterar.Enabled = False
            FormBratevia.PanelCompletar.Enabled = False
            FormBratevia.PanelInverte.Enabled = False


        Else
            FormBratevia.PanelExportar.Enabled = True
            FormBratevia.PanelAlterar.Enabled = True
            FormBratevia.PanelCompletar.Enabled = True
            FormBratevia.PanelInverte.Enabled = True

            ' Start and end selectors are 1-based positions in GruppoCondB, so their range is 1 to
            ' its length.
            FormBratevia.NudInicioAlterar.Minimum = 1
            FormBratevia.NudInicioAlterar.Maximum = GruppoCondB.Length
            FormBratevia.NudFimAlterar.Maximum = GruppoCondB.Length
            ' The end selector is capped at the group count, while a start selector beyond it is
            ' sent back to 1 rather than capped.
            If FormBratevia.NudFimAlterar.Value > GruppoCondB.Length Then FormBratevia.NudFimAlterar.Value = GruppoCondB.Length
            If FormBratevia.NudInicioAlterar.Value > GruppoCondB.Length Then FormBratevia.NudInicioAlterar.Value = 1

            FormBratevia.NudInicioCompletar.Minimum = 1
            FormBratevia.NudInicioCompletar.Maximum = GruppoCondB.Length
            FormBratevia.NudFimCompletar.Maximum = GruppoCondB.Length
            If FormBratevia.NudFimCompletar.Value > GruppoCondB.Length Then FormBratevia.NudFimCompletar.Value = GruppoCondB.Length
            If FormBratevia.NudInicioCompletar.Value > GruppoCondB.Length Then FormBratevia.NudInicioCompletar.Value = 1

            FormBratevia.NudInicioInverter.Minimum = 1
            FormBratevia.NudInicioInverter.Maximum = GruppoCondB.Length
            FormBratevia.NudFimInverter.Maximum = GruppoCondB.Length
            If FormBratevia.NudFimInverter.Value > GruppoCondB.Length Then FormBratevia.NudFimInverter.Value = GruppoCondB.Length
            If FormBratevia.NudInicioInverter.Value > GruppoCondB.Length Then FormBratevia.NudInicioInverter.Value = 1

        End If


    End Sub


    ''' <summary>
    ''' Returns True when the column survives the active groups. Col holds the numbers themselves,
    ''' not flags. A Nothing GruppoCondB, or one with no active groups, accepts every column.
    ''' </summary>
    Public Function ElaboraCombinadas(Col() As Byte) As Boolean

        Dim Soddisfatoatto As Boolean = True

        'verifica gruppo condizioni standard
        If Not IsNothing(GruppoCondB) Then
            Dim contaErr As Integer = 0
            ' A group's score can reach the number of flagged present plus absent entries, so each
            ' Quantita array must have an index for every score up to that total.
            Dim contaQuantita As Byte
            For cg = 0 To GruppoCondB.Length - 1
                ' Inactive groups are skipped entirely and never count toward the error tolerance.
                If GruppoCondB(cg).Attivo Then
                    contaQuantita = 0
                    ' Index x flags number x + 1. The count adds present numbers found in Col and
                    ' absent numbers missing from it: present {1,5}, absent {9}, and a Col holding
                    ' 1 but not 5 or 9 gives 2.
                    For x As Byte = 0 To GruppoCondB(cg).NumeriPresenti.Length - 1
                        If GruppoCondB(cg).NumeriPresenti(x) > 0 Then
                            Dim numero As Byte = x + 1
                            If Array.IndexOf(Col, numero) <> -1 Then
                                contaQuantita += 1
                            End If
                        End If
                    Next
                    For x As Byte = 0 To GruppoCondB(cg).NumeriAssenti.Length - 1
                        If GruppoCondB(cg).NumeriAssenti(x) > 0 Then
                            Dim numero As Byte = x + 1
                            If Array.IndexOf(Col, numero) = -1 Then
                                contaQuantita += 1
                            End If
                        End If
                    Next
                    ' verifica
                    If GruppoCondB(cg).Quantita(contaQuantita) = 0 Then
                        ' A group whose count is not allowed is tolerated until
                        ' Erros_GruppoCombinadas failures have been counted, and the next failing
                        ' group rejects the column. With Erros_GruppoCombinadas = 1, the first
                        ' failing group passes and the second returns False.
                        If contaErr >= Erros_GruppoCombinadas Then
                            Soddisfatoatto = False
                            Exit For
                        Else
                            contaErr += 1
                        End If

                    End If
                End If
            Next
        End If

        Return Soddisfatoatto

    End Function


    ''' <summary>
    ''' Uses the same scoring as ElaboraCombinadas, but the result depends on the mode. In separate
    ''' mode the column passes as soon as any active group maps its score to 1. In normal mode the
    ''' column passes only if no active group maps its score to 0.
    ''' </summary>
    Public Function ElaboraCombinadasBratevia2(Col() As Byte) As Boolean


        Dim Soddisfatoatto As Boolean

        ' With no groups, separate mode rejects every column and normal mode accepts every column.
        If Combinadas_GerarSeparado Then
            Soddisfatoatto = False
        Else
            Soddisfatoatto = True
        End If


        'verifica gruppo condizioni standard
        If Not IsNothing(GruppoCondB) Then

            Dim contaQuantita As Byte

            For cg = 0 To GruppoCondB.Length - 1
                If GruppoCondB(cg).Attivo Then
                    contaQuantita = 0
                    For x As Byte = 0 To GruppoCondB(cg).NumeriPresenti.Length - 1
                        If GruppoCondB(cg).NumeriPresenti(x) > 0 Then
                            Dim numero As Byte = x + 1
                            If Array.IndexOf(Col, numero) <> -1 Then
                                contaQuantita += 1
                            End If
                        End If
                    Next
                    For x As Byte = 0 To GruppoCondB(cg).NumeriAssenti.Length - 1
                        If GruppoCondB(cg).NumeriAssenti(x) > 0 Then
                            Dim numero As Byte = x + 1
                            If Array.IndexOf(Col, numero) = -1 Then
                                contaQuantita += 1
                            End If
                        End If
                    Next
                    ' verifica
                    If Combinadas_GerarSeparado Then
                        ' This tests for exactly 1, not for non-zero, so a Quantita entry of 2
                        ' would not accept the column here, even though normal mode would treat it
                        ' as allowed.
                        If GruppoCondB(cg).Quantita(contaQuantita) = 1 Then
                            Soddisfatoatto = True
                            Exit For
                        End If
                    Else
                        ' Normal mode has no error tolerance: the first active group with a
                        ' disallowed count rejects the column.
                        If GruppoCondB(cg).Quantita(contaQuantita) = 0 Then
                            Soddisfatoatto = False
                            Exit For
                        End If
                    End If

                End If
            Next

        End If


        ' In separate mode, a column whose groups are all inactive or all fail keeps the initial
        ' False.
        Return Soddisfatoatto

    End Function


End Module
