Imports System.IO
Imports Microsoft.Win32
Imports TelriLix.ModuleGlobale

Partial Public Class Lotofacil
    Inherits System.Windows.Forms.Form

    Dim Termina As Boolean
    Private ListaColRid As New List(Of TipoColonna)
    Private TbModificato As Boolean

    'Esta parte do processamento procura as combinações no sistema reduzido e processa os filtros.
    'Esta parte de programa difere das outras por causa dos sistemas reduzidos que serão
    'comparados com folhas de Excel.
    'Esta opção assume um nível de riducao=0. O Objetivo desta parte do programa é verificar
    'quais combinações do sistema reduzido tem relações na folha de Excel.
    'Quando as relações são 0 o programa determina que são 0 também as relações entre sistema reduzido e jogo normal
    Public Sub AssegnaFisseExcel()
        'Assegna as fixas
        For Ind As Byte = 0 To (FisseLF.Fisse.Length - 1)
            Dim ObjNumFisse As New Label
            ' A label named "Lfisse" plus the index must exist in PanelFixas for each fixed entry.
            ObjNumFisse = DirectCast(Me.PanelFixas.Controls("Lfisse" & Ind.ToString), Label)
            ' A positive entry means the number is unlocked. Tomato marks it as fixed and Bisque
            ' as free.
            If ArrayDezLF(Ind) > 0 Then
                'O array ArrayDezLF quando positivo indica que o número está desbloqueado
                'pode acontecer que o número estive assinalado como FISSA no inicio
                If FisseLF.Fisse(Ind) > 0 Then
                    ObjNumFisse.BackColor = Color.Tomato
                Else
                    ObjNumFisse.BackColor = Color.Bisque
                End If
                ObjNumFisse.Cursor = Cursors.Hand
            Else
                'por isso coloca-se FisseLF.Fisse(Ind)=0 quando o número está bloqueado
                ObjNumFisse.BackColor = Color.LightGray
                ObjNumFisse.Cursor = Cursors.Default
                ' A locked number loses its fixed mark, so the fixed set never includes a locked
                ' number.
                FisseLF.Fisse(Ind) = 0
            End If
        Next
        ' The fixed numbers are checked again only after every locked number has been cleared.
        ControllaFisse()
    End Sub

    Public Sub ControllaSeColonneExcelIsNothing()
        ' With no spreadsheet columns loaded, the spreadsheet option cannot be selected.
        If ColonneExcelList.Count = 0 Then
            'Se não houver colonnas no excel disabilita o processamento como reduzido Excel
            RadioButtonExcel.Enabled = False : RadioButtonExcel.Checked = False
        End If
    End Sub

    Private Sub PbJogoExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbJogoExcel.Click
        CaricaFormHelp_Click(sender, e)
    End Sub

    Public Sub ElaboraExcel()
        'Elabora as colonnas na folha do Excel
        If ColonneExcelList.Count = 0 Then Exit Sub
        'Coloca os valores da progresso bar
        PBelaborazione.Minimum = 0
        ' The maximum is Count − 1 so that Value = Cx never goes past it.
        PBelaborazione.Maximum = (ColonneExcelList.Count - 1)
        PBelaborazione.Visible = True
        '
        'Coloca o valor 0 e atualiza a informação labelelaborate
        CombinazioniElaborateLF = 0
        LabelElaborate.Text = CombinazioniElaborateLF
        LabelElaborate.Refresh()
        '
        ''Esvazia o ListaColonne
        ListaColonne.Clear()
        ''
        Dim CondizionamentHaAttivi As Boolean
        'Chequea se o condicionamento está ativo
        CondizionamentHaAttivi = CondizionamentiAttivi()
        '
        ''Faz a filtragem da coluna no Excel para encontrar a coluna no sistema redudzido
        '(processa as restrições e o recalculo para os números restantes se selecionado)
        '
        For Cx As Integer = 0 To (ColonneExcelList.Count - 1)
            Try
                ' Every 100 columns the message queue is pumped so the stop button can set
                ' Termina. OK ends the run and Cancel clears the flag and continues.
                If Cx Mod 100 = 0 Then
                    PBelaborazione.Value = Cx
                    Application.DoEvents()
                    If Termina Then
                        ' Exit Sub here also skips the second phase below, so nothing is reduced
                        ' after an interruption.
                        If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Ok Then Exit Sub
                        Termina = False
                    End If
                End If
                If ElaboraFisse(ColonneExcelList(Cx).Colonna) Then
                    If RadioButtonRidInsieme.Checked Or LivelloRiduzioneLF = 0 Or Not CondizionamentHaAttivi Then
                        ' The combined option is checked so the form shows the mode this column
                        ' was actually processed with.
                        RadioButtonRidInsieme.Checked = True
                        ' OrElse means RiduzioneRidCond is never called when the reduction level
                        ' is 0 or less.
                        If LivelloRiduzioneLF <= 0 OrElse RiduzioneRidCond(ColonneExcelList(Cx).Colonna) Then
                            If CondizionamentHaAttivi Then
                                If Combinadas_ProcessaFiltrosBratevia Then
                                    If CondizionamentoBratevia2(ColonneExcelList(Cx).Colonna) Then AssegnaColonnaCond(ColonneExcelList(Cx).Colonna)
                                Else
                                    If Condizionamento(ColonneExcelList(Cx).Colonna) Then AssegnaColonnaCond(ColonneExcelList(Cx).Colonna)
                                End If
                            Else
                                AssegnaColonnaCond(ColonneExcelList(Cx).Colonna)
                            End If
                        End If
                    ElseIf RadioButtonRidSeparato.Checked Then
                        ' In separate mode, columns that pass go to ListaColRid first, and the
                        ' condition filters run on them after the loop.
                        If Riduzione3(ColonneExcelList(Cx).Colonna) Then AssegnaColonnaRid(ColonneExcelList(Cx).Colonna)
                    ElseIf RbPrimaFiltraDopoRiduce.Checked Then
                        If Condizionamento(ColonneExcelList(Cx).Colonna) Then
                            AssegnaColonnaRid(ColonneExcelList(Cx).Colonna)
                        End If
                    End If
                End If
            Catch ex As Exception
                ' The error report holds the column index followed by its numbers written one
                ' after another.
                Dim param As String = "N=" & Format(Cx, "") & "&Aposta="
                For C1 As Byte = 0 To (ColonneExcelList(Cx).Colonna.Length - 1)
                    param += Format(ColonneExcelList(Cx).Colonna(C1), "")
                Next
                InviaEmailErrori(ex, param, True)
                MsgBox(ex.Message & vbNewLine & vbNewLine & ex.StackTrace & vbNewLine & vbNewLine & param)
                ' Only the first failing column is reported. Exit For leaves the loop, but the
                ' second phase below still runs.
                Exit For
            End Try

        Next

        'RIDUZIONE SOMENTE DAS ELIMINADAS DAS COLUNAS
        'Apresenta as combinações restantes e faz a aplicação do Filtro
        'Reduzindo os números das combinações reduzidas, não as combinações em si
        If RadioButtonRidSeparato.Checked And LivelloRiduzioneLF > 0 Then
            'La lista hà recibido los combinaciones reducidas de colonna
            'assigna a la contador el numero del items
            If ListaColRid.Count = 0 Then Exit Sub
            LabelReduzindo.Text = "Filtrando números.."
            LabelReduzindo.Refresh()
            '
            'Esvazia o conta-colunnas
            CombinazioniElaborateLF = 0
            'Atualiza a informação no labelelaborate
            LabelElaborate.Text = CombinazioniElaborateLF
            LabelElaborate.Refresh()
            'Assegna los parametros a la PBelaborazione
            PBelaborazione.Value = 0
            PBelaborazione.Maximum = (ListaColRid.Count - 1)
            '
            For Cx As Integer = 0 To (ListaColRid.Count - 1)
                If Condizionamento(ListaColRid(Cx).Colonna) Then AssegnaColonnaCond(ListaColRid(Cx).Colonna)
                PBelaborazione.Value = Cx
            Next

        ElseIf RbPrimaFiltraDopoRiduce.Checked And LivelloRiduzioneLF > 0 Then
            'TORNA-SE AO ESTADO NORMAL
            'La lista hà recibido los combinaciones reducidas de colonna
            'assigna a la contador el numero del items
            '

            If ListaColRid.Count = 0 Then Exit Sub
            'Se não há linhas de dezenas para processar sai do processamento

            LabelReduzindo.Text = "Reduzindo números.."
            LabelReduzindo.Refresh()
            CombinazioniElaborateLF = 0
            LabelTotali.Text = ListaColRid.Count
            LabelTotali.Refresh()
            'Atualiza a informação no labelelaborate
            LabelElaborate.Text = CombinazioniElaborateLF
            LabelElaborate.Refresh()
            '
            PBelaborazione.Value = 0
            PBelaborazione.Maximum = (ListaColRid.Count - 1)
            For J As Integer = 0 To (ListaColRid.Count - 1)
                If J Mod 100 = 0 Then
                    Application.DoEvents()
                    If Termina Then
                        ' Exit For here keeps the columns already assigned and skips only the rest
                        ' of the list.
                        If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Ok Then Exit For
                        Termina = False
                    End If
                End If
                If RiduzioneRidCond(ListaColRid(J).Colonna) Then AssegnaColonnaCond(ListaColRid(J).Colonna)
                PBelaborazione.Value = J
            Next
        End If
    End Sub

    Public Sub AssegnaArrayDezDaExcel()
        ' Every number is locked first, so only numbers that appear in at least one spreadsheet
        ' column end up unlocked.
        For Ind As Byte = 0 To (ArrayDezLF.Length - 1)
            ArrayDezLF(Ind) = 0
        Next
        'Visto que tem sempre a possibilidade de ter a opção amplitudão
        'Assegna o ArrayDez desbloqueando os números na Array
        For n1 As Integer = 0 To (ColonneExcelList.Count - 1)
            For n2 As Byte = 0 To (ColonneExcelList(n1).Colonna.Length - 1)
                ' A number n is unlocked by storing n at index n − 1, so every number in a
                ' spreadsheet column must be between 1 and ArrayDezLF.Length.
                ArrayDezLF(ColonneExcelList(n1).Colonna(n2) - 1) = ColonneExcelList(n1).Colonna(n2)
            Next
        Next
    End Sub


    Public Sub AssegnaReduzidosInizio()
        'Quando for solicitado um arquivo reduzido, e o mesmo não existir inicia-se a application como sistema normal
        RadioButtonNormale.Checked = True
        RadioButtonReduzidos.Enabled = False : TextBoxCaricaPercorsoReduzidos.Text = ""
        PanelReducaoGeral.Enabled = True
        PanelRiduzioneSx.Enabled = True
        PanelRidJS.Enabled = True
        PanelSelTodos.Enabled = True
        PanelProcessamentoNumDez.Enabled = True
    End Sub

    Public Sub AssegnaReduzidosAttivo()
        'Od solicitado un file reduzido, y se llama un sistema reduzido existente,
        'se desactivan las opciones que podrien impedir el funcionamiento
        PanelRiduzioneSx.Enabled = False
        PanelRidJS.Enabled = False
        PanelSelTodos.Enabled = False
        PanelProcessamentoNumDez.Enabled = False
    End Sub

    Public Function VerificaElaborazioneTerminata() As Boolean
        Try
            Dim ElaboraTerminated As Boolean
            Using LReader As New StreamReader(TextBoxCaricaPercorsoReduzidos.Text)

            ' The first line is converted to Boolean. Text that cannot be converted throws, and
            ' the Catch then rejects the file.
            ElaboraTerminated = LReader.ReadLine
            LReader.Close()
            LReader.Dispose()
            End Using
            'Verifica se a elaboraçao que gerou o arquivo reduzido foi terminada
            If Not ElaboraTerminated Then
                ' The question is asked only when the path text has changed since the last answer.
                ' Clearing the flag after "Yes" stops the same file from asking again.
                If TbModificato Then
                    If MsgBox("O sistema reduzido selecionado não está terminado, usá-lo de qualquer maneira?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Return False
                    Else
                        TbModificato = False
                    End If
                End If
            End If
        Catch ex As Exception
            InviaEmailErrori(ex, "NomeFileReduzido=" & TextBoxCaricaPercorsoReduzidos.Text, False)
            Return False
        End Try
        Return True
    End Function

    Private Sub ButtonCaricaJogoReduzido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCaricaJogoReduzido.Click
        Dim P As Boolean

        P = ChiedeSeSalvareSistemaModificato()
        If P = True Then
            OpenFileDialogReduzidos.InitialDirectory = PercorsoFileReduzidos
            If OpenFileDialogReduzidos.ShowDialog() = DialogResult.OK Then
                If System.IO.File.Exists(OpenFileDialogReduzidos.FileName) Then
                    TextBoxCaricaPercorsoReduzidos.Text = OpenFileDialogReduzidos.FileName
                    If VerificaElaborazioneTerminata() Then
                        'Quando um sistema reduzido é carregado, zera tudo antes de fazer a leitura do arquivo de sistema reduzido
                        If DezJogo = 15 Then
                            If MsgBox("Zerar todos os filtros configurados?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                                NovoFechamento()
                            End If
                        Else
                            DezJogo = 15
                            NovoFechamento()
                        End If

                        ' ContaDezenas recalculates LabelTotali only when Div2345 = 1, so any
                        ' other value keeps the total read from the reduced file.
                        Div2345 = 3
                        CaricaConfigurazioneFileReduzido()
                        AssegnaReduzidosAttivo()
                        RadioButtonReduzidos.Enabled = True : RadioButtonReduzidos.Checked = True
                        Dim F As New System.IO.FileInfo(TextBoxCaricaPercorsoReduzidos.Text)
                        ' The folder is saved only after a file has loaded and been accepted as
                        ' finished.
                        SalvaSuRegistroPercorsoFilesReduzidos(F.DirectoryName)
                    Else
                        'se o arquivo não está terminado preste atenção os radio buttons para N números
                        ContaDezenas()
                        AssegnaReduzidosInizio()
                    End If

                Else
                    'Se o file reduzido não existe o programa geral
                    AssegnaReduzidosInizio()
                    MsgBox("Nome de arquivo inválido ou caminho não existe!", MsgBoxStyle.Exclamation)
                End If
            End If
        End If

    End Sub
    Public Sub SalvaSuRegistroPercorsoFilesReduzidos(ByVal Path As String)
        Try
            Dim Keyname As String = "Software\TelriLix"
            Dim moduleKey As RegistryKey
            ' CreateSubKey opens the key if it exists and creates it under the current user if it
            ' does not.
            moduleKey = Registry.CurrentUser.CreateSubKey(Keyname)
            moduleKey.SetValue("PathReduzidos", Path)
            moduleKey.Close()
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try
    End Sub
    Public Function CaricaReduzidoManualmente() As Boolean
        OpenFileDialogReduzidos.InitialDirectory = PercorsoFileReduzidos
        If OpenFileDialogReduzidos.ShowDialog() = DialogResult.OK Then
            TextBoxCaricaPercorsoReduzidos.Text = OpenFileDialogReduzidos.FileName
            If System.IO.File.Exists(TextBoxCaricaPercorsoReduzidos.Text) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    'Carica la configuración a partir del Sistema Reduzido
    Public Function CaricaConfigurazioneFileReduzido() As Boolean
        Try
            If Not System.IO.File.Exists(TextBoxCaricaPercorsoReduzidos.Text) Then
                If MsgBox("" _
               & "O fechamento foi gerado processando as combinações de um sistema reduzido, mas o arquivo não foi encontrado no caminho estabelecido!" & vbCr _
               & "Para gerar novamente o mesmo fechamento procurar manualmente o sistema reduzido." & vbCr & vbCr _
               & "Procurar o sistema reduzido?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If CaricaReduzidoManualmente() Then
                        'assegnato con successo
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            End If
            Using LReader As New StreamReader(TextBoxCaricaPercorsoReduzidos.Text)
            Dim Dummy As Boolean
            Dim Padrao As String
            Dim DummyN1 As Byte
            Dim QtdNum As Byte
            '
            Dummy = LReader.ReadLine 'Elaborazione Terminata (Evito Message if )
            DummyN1 = Val(LReader.ReadLine)
            Padrao = LReader.ReadLine
            For N1 As Byte = 0 To (ArrayDezLF.Length - 1)
                ' The character code minus 48 becomes the number's state, so '0' locks the number.
                ' Padrao must have at least ArrayDezLF.Length characters.
                ArrayDezLF(N1) = Asc(Padrao(N1)) - 48
                'Zera as sequências e condicionamentos por dezenas
                M_Chaves.AssegnaCondSecondoDezenas(N1)
                If ConjuntosChaves.Created Then ConjuntosChaves.AssegnaCondSecondoDezenasConjuntos(N1)
            Next
            AssegnaImageDezenas()
            '
            'Conta as dezenas a serem utilizadas
            QtdNum = 0
            For ind As Byte = 0 To ArrayDezLF.Length - 1
                If ArrayDezLF(ind) > 0 Then QtdNum += 1
            Next
            LabelNumDezenas.Text = QtdNum
            QuantitaNumeriLF = QtdNum
            '
            CombinazioniTotaliLF = Val(LReader.ReadLine)
            LabelTotali.Text = CombinazioniTotaliLF
            LivelloRiduzioneLF = Val(LReader.ReadLine)
            AssegnaRiduzione()
            AssegnaSomas2()
            AssegnaSomaPares()
            LReader.Close()
            LReader.Dispose()
            Return True
            End Using
        Catch ex As Exception
            InviaEmailErrori(ex, "NomeFileReduzido=" & TextBoxCaricaPercorsoReduzidos.Text, False)
            MsgBox("Mensagem de erro!" & vbCr & vbCr & ex.Message, MsgBoxStyle.Critical)
            Return False
        End Try
    End Function

    Private Sub TextBoxCaricaPercorsoReduzidos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCaricaPercorsoReduzidos.TextChanged
        'Se houver um sistema reduzido não terminado ele não seja carregado pelo programa
        'Alertando do problema.
        If Trim(TextBoxCaricaPercorsoReduzidos.Text) = "" Then
            RadioButtonNormale.Checked = True
            RadioButtonReduzidos.Enabled = False
            ContaDezenas()
        Else
            If System.IO.File.Exists(TextBoxCaricaPercorsoReduzidos.Text) Then
                RadioButtonReduzidos.Enabled = True
            Else
                'Si seleccionado el File reduccionado, pero no existe o no ha sido concluido
                'Mismo despues de ser salvado es mas seguro pasar a sistema normal
                'Para ele não aparecer dezenas preto assegna la PanelDezenas Enabled = True
                RadioButtonReduzidos.Enabled = False
                RadioButtonNormale.Checked = True
                ContaDezenas()
                PanelReducaoGeral.Enabled = True : PanelDezenas.Enabled = True
            End If
        End If
        ' Any change to the path sets the flag, so the next check of the file asks about an
        ' unfinished system again.
        TbModificato = True

    End Sub

    Public Sub ElaboraConFileReduzido()
        Try
            If Not System.IO.File.Exists(TextBoxCaricaPercorsoReduzidos.Text) Then
                RadioButtonNormale.Checked = True
                RadioButtonReduzidos.Enabled = False
                AssegnaReduzidosInizio()
                MsgBox("Nome de arquivo inválido ou caminho não existe!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' The system is marked as changed before reading starts, even if the run is stopped
            ' partway through.
            SistemaModificatoLF = True
            Using LReader As New StreamReader(TextBoxCaricaPercorsoReduzidos.Text)
            Dim Dummy As Boolean
            Dim DummyN1 As Byte
            Dim LinhaColPassou As String
            '
            Dim CondizionamentHaAttivi As Boolean
            Dim Pos As Long
            Dim Linha As String
            Dim Col() As Byte = Nothing
            '
            Dummy = LReader.ReadLine 'Elaborazione Terminata (Evito Message if )
            DummyN1 = Val(LReader.ReadLine)
            LinhaColPassou = LReader.ReadLine
            LinhaColPassou = LReader.ReadLine
            LinhaColPassou = LReader.ReadLine
            'Leguo a info do combinatorio
            CondizionamentHaAttivi = CondizionamentiAttivi()
            ' The file layout must be followed exactly: five header lines, 15 lines that are not
            ' used here, then one more line. Every line after that is one combination.
            For ind As Byte = 1 To 15
                Linha = LReader.ReadLine()
            Next
            LinhaColPassou = LReader.ReadLine

            ListaColonne.Clear()

            CombinazioniElaborateLF = 0
            LabelElaborate.Text = CombinazioniElaborateLF
            LabelElaborate.Refresh()
            Pos = 0
            PBelaborazione.Minimum = 0 : PBelaborazione.Value = 0
            PBelaborazione.Maximum = CombinazioniTotaliLF
            PBelaborazione.Visible = True
            While Not LReader.EndOfStream
                Pos += 1
                ' Value must stay within Maximum, so the number of combination lines is expected
                ' to match CombinazioniTotaliLF read from the header.
                PBelaborazione.Value = Pos
                If Pos Mod 100 = 0 Then
                    Application.DoEvents()
                    If Termina Then
                        If MsgBox("Elaboração interrompida pelo usuário..", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Ok Then LReader.Close() : Exit Sub
                        Termina = False
                    End If
                End If
                ' Col is reset so a shorter line never keeps entries left over from the line
                ' before it.
                Col = Nothing
                LinhaColPassou = LReader.ReadLine
                ' Each character is one number, stored as its character code minus 48, so Col gets
                ' exactly as many entries as the line has characters.
                For cx As Byte = 0 To LinhaColPassou.Length - 1
                    'Aqui coloco como Array de Byte
                    ReDim Preserve Col(cx)
                    'La colonna passata come Array
                    Col(cx) = (Asc(LinhaColPassou(cx)) - 48)
                Next
                ' The fixed-number filter runs first, and the condition filters run only on
                ' columns that pass it.
                If ElaboraFisse(Col) Then
                    If CondizionamentHaAttivi Then
                        If Condizionamento(Col) Then
                            AssegnaColonnaCond(Col)
                        End If
                    Else 'Non ci sono Condizionamenti
                        AssegnaColonnaCond(Col)
                    End If
                End If
            End While
            LReader.Close() : LReader.Dispose()
            End Using
        Catch ex As Exception
            Dim Err As String = ""
            Err &= "NomeFileReduzido=" & TextBoxCaricaPercorsoReduzidos.Text
            Err &= "&PBelaborazioneMaximum=" & PBelaborazione.Maximum
            Err &= "&CombinazioniTotaliLF=" & CombinazioniTotaliLF
            InviaEmailErrori(ex, Err, True)
            MsgBox("Mensagem de erro!" & vbCr & vbCr & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Sub LinkLabelBaixarRed_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBaixarRed.LinkClicked
        Process.Start("https://www.downloads.example/loterias/lotofacil/MLH/SetupLotofacilReduzidos.msi")
    End Sub

    Private Sub LinkLabelBaixarSistemasRed_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBaixarSistemasRed.LinkClicked
        Process.Start("https://www.downloads.example/loterias/lotofacil/Helpg.aspx#TdReducao")
    End Sub

    Private Sub PbJogoReduzido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PbJogoReduzido.Click
        CaricaFormHelp_Click(sender, e)
    End Sub
    Public Sub DisegnaDezenas()
        Dim LabelDez As Label
        Dim XA As Integer = 0
        Dim YA As Integer = 0

        Dim d As Byte = 1
        Try
            For Ind1 As Byte = 1 To 5
                For ind2 As Byte = 1 To 5
                    LabelDez = New Label
                    ' Labels are named LabelDez1 to LabelDez25, row by row, five to a row.
                    LabelDez.Name = "LabelDez" & Format(d, "")
                    LabelDez.Text = Format(d, "0#")
                    LabelDez.ForeColor = Color.Black
                    LabelDez.Font = New Font(New FontFamily("Arial"), 9 * FW, FontStyle.Bold, GraphicsUnit.Point)
                    LabelDez.Cursor = Cursors.Hand
                    LabelDez.TextAlign = ContentAlignment.MiddleCenter
                    LabelDez.ImageAlign = ContentAlignment.MiddleCenter
                    ' Cells are placed 45 units apart, so there is a 1-unit gap across and a
                    ' 3-unit gap down before scaling by FW and FH.
                    LabelDez.Size = New Size(44 * FW, 42 * FH)
                    LabelDez.Location = New Point(XA * FW, YA * FH)
                    AddHandler LabelDez.Click, AddressOf L_Click
                    PanelDezenas.Controls.Add(LabelDez)
                    XA += 45
                    d += 1
                Next
                XA = 0
                YA += 45
            Next
        Catch ex As Exception
            InviaEmailErrori(ex, "", False)
        End Try

    End Sub
    Public Sub ContaDezenas()
        Dim Nu As Byte = 0
        For Ind As Byte = 0 To (ArrayDezLF.Length - 1)
            If ArrayDezLF(Ind) > 0 Then Nu += 1
        Next
        LabelNumDezenas.Text = Nu
        QuantitaNumeriLF = Nu
        ' The total is recalculated only when Div2345 = 1. Otherwise the value already in
        ' LabelTotali is kept.
        If Div2345 = 1 Then
            LabelTotali.Text = 0
            ' With fewer unlocked numbers than the bet size no bet can be formed, so the total is
            ' 0.
            If Nu >= DezJogo Then
                LabelTotali.Text = contacolfisse()
            Else
                LabelTotali.Text = 0
            End If
            CombinazioniTotaliLF = LabelTotali.Text
        End If
        AssegnaSomas2()
        AssegnaSomaPares()
        '
        AssegnaAlgSomas()

    End Sub
    Public Function ContaCombinazioni(ByVal N As Byte) As Integer
        Dim CombOrd As Double = 1
        Dim CombWarr1 As Byte = DezJogo
        Dim CombWarr As Double = 1
        Dim CombLL As Double = 1

        'Numerator
        For Ind As Byte = 1 To N
            CombOrd *= Ind
        Next
        'Denominator 1
        For Ind As Byte = 1 To CombWarr1
            CombWarr *= Ind
        Next
        'Denominator 2
        For Ind As Byte = 1 To (N - CombWarr1)
            CombLL *= Ind
        Next
        ' Returns N! / (DezJogo! × (N − DezJogo)!), the number of bets of DezJogo numbers that can
        ' be drawn from N numbers. For example, N = 16 and DezJogo = 15 gives 16, and N = 18 gives
        ' 816. Doubles are used because 25! is far beyond the Integer and Long ranges.
        Return ((CombOrd / (CombWarr * CombLL)))
    End Function

End Class
