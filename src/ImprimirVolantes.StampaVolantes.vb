''' <summary>
''' Printing on the official slips: the seven slip types of the tabs (A, B, Bolão, Independência
''' 15-18 and 15-20, 3 Apostas 15-18 and 15-20), their measures saved in the registry, the
''' test slip and the print of the system, one slip per page. The measures of the tabs are in
''' hundredths of an inch, the default unit of the printed page, as the 3A_20 helpers use them.
''' </summary>
Partial Public Class ImprimirVolantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls that hold the measures and options of one slip type. Controls a slip type lacks
    ''' stay Nothing.
    ''' </summary>
    Private Class MisureVolante
        Public Nome As String
        Public Attivo As RadioButton
        Public primaRiga, traRighe, traColonne As NumericUpDown
        Public Gruppi() As NumericUpDown
        Public numJogo, teimosinha, nomeJogo, bolao, cotasBolao As NumericUpDown
        Public CbNomeJogo, CbNumVol, CbTeimosinha, CbBolao As CheckBox
        Public CbMarca, ComboTeimosinha As ComboBox
        Public RbTeimosinha() As RadioButton
    End Class

    ' Where the job started (first bet and slips already counted), so that a second rendering
    ' of the document (print from the preview) starts again from there.
    Private IncInizio As Integer
    Private NumVolInizio As Integer

    Private Const ChiaveRegistro As String = "Software\TelriLix"
    Private Const PrefissoRegistro As String = "ImprimirVolantes_"

#Region " Tipi di volante "

    Private Function TuttiIVolanti() As List(Of MisureVolante)
        Dim L As New List(Of MisureVolante)

        Dim Old As New MisureVolante
        Old.Nome = "A" : Old.Attivo = RBAtivarVolanteOld
        Old.primaRiga = NUDprimaRigaOld : Old.traRighe = NUDtraRigheOld : Old.traColonne = NUDtraColonneOld
        Old.Gruppi = {NUDprimaColonnaOld, NUDsecondoGruppoOld}
        Old.teimosinha = NUDteimosinhaOld : Old.nomeJogo = NUDnomeJogoOld
        Old.CbNomeJogo = CbImprimirNomeJogoOld : Old.CbNumVol = CbImprimirNumVolOld
        Old.CbTeimosinha = CBattivaTeimosinhaOld
        Old.RbTeimosinha = {RB2ConcursosOld, RB4concursosOld, RB6concursosOld}
        L.Add(Old)

        Dim Nuovo As New MisureVolante
        Nuovo.Nome = "B" : Nuovo.Attivo = RBAtivarVolanteNew
        Nuovo.primaRiga = NUDprimaRiga : Nuovo.traRighe = NUDtraRighe : Nuovo.traColonne = NUDtraColonne
        Nuovo.Gruppi = {NUDprimaColonna, NUDsecondoGruppo}
        Nuovo.numJogo = NUDnumJogo : Nuovo.teimosinha = NUDteimosinha : Nuovo.nomeJogo = NUDnomeJogoNew
        Nuovo.CbNomeJogo = CbImprimirNomeJogoNew : Nuovo.CbNumVol = CbImprimirNumVolNew
        Nuovo.CbTeimosinha = CBattivaTeimosinha
        Nuovo.RbTeimosinha = {RB3Concursos, RB6concursos, RB9concursos, RB12concursos}
        L.Add(Nuovo)

        Dim Bolao As New MisureVolante
        Bolao.Nome = "Bolão" : Bolao.Attivo = RBAtivarVolanteBolao
        Bolao.primaRiga = NUDprimaRigaBolao : Bolao.traRighe = NUDtraRigheBolao : Bolao.traColonne = NUDtraColonneBolao
        Bolao.Gruppi = {NUDprimaColonnaBolao, NUDsecondoGruppoBolao}
        Bolao.numJogo = NUDnumJogoBolao : Bolao.teimosinha = NUDteimosinhaBolao : Bolao.nomeJogo = NUDnomeJogoBolao
        Bolao.CbNomeJogo = CbImprimirNomeJogoBolao : Bolao.CbNumVol = CbImprimirNumVolBolao
        Bolao.CbTeimosinha = CBattivaTeimosinhaBolao
        Bolao.RbTeimosinha = {RB3ConcursosBolao, RB6concursosBolao, RB9concursosBolao, RB12concursosBolao}
        L.Add(Bolao)

        Dim Ind As New MisureVolante
        Ind.Nome = "Independência 15-18" : Ind.Attivo = RBAtivarVolanteInd
        Ind.primaRiga = NUDprimaRigaInd : Ind.traRighe = NUDtraRigheInd : Ind.traColonne = NUDtraColonneInd
        Ind.Gruppi = {NUDprimaColonnaInd, NUDsecondoGruppoInd, NUDterceiroGruppoInd}
        Ind.numJogo = NUDnumJogoInd : Ind.nomeJogo = NUDnomeJogoInd
        Ind.bolao = NUDbolaoInd : Ind.cotasBolao = NUDcotasBolaoInd : Ind.CbBolao = CbAtivarBolaoInd
        Ind.CbNomeJogo = CbImprimirNomeJogoInd : Ind.CbNumVol = CbImprimirNumVolInd
        Ind.CbMarca = CbMarcaInd
        L.Add(Ind)

        Dim Ind20 As New MisureVolante
        Ind20.Nome = "Independência 15-20" : Ind20.Attivo = RBAtivarVolanteInd19_20
        Ind20.primaRiga = NUDprimaRigaInd19_20 : Ind20.traRighe = NUDtraRigheInd19_20 : Ind20.traColonne = NUDtraColonneInd19_20
        Ind20.Gruppi = {NUDprimaColonnaInd19_20, NUDsecondoGruppoInd19_20, NUDterceiroGruppoInd19_20}
        Ind20.numJogo = NUDnumJogoInd19_20 : Ind20.nomeJogo = NUDnomeJogoInd19_20
        Ind20.bolao = NUDbolaoInd19_20 : Ind20.cotasBolao = NUDcotasBolaoInd19_20 : Ind20.CbBolao = CbAtivarBolaoInd19_20
        Ind20.CbNomeJogo = CbImprimirNomeJogoInd19_20 : Ind20.CbNumVol = CbImprimirNumVolInd19_20
        Ind20.CbMarca = CbMarcaInd19_20
        L.Add(Ind20)

        Dim V3A As New MisureVolante
        V3A.Nome = "3 Apostas 15-18" : V3A.Attivo = RBAtivarVolante3A
        V3A.primaRiga = NUDprimaRiga3A : V3A.traRighe = NUDtraRighe3A : V3A.traColonne = NUDtraColonne3A
        V3A.Gruppi = {NUDprimaColonna3A, NUDsecondoGruppo3A, NUDterzoGruppo3A}
        V3A.numJogo = NUDnumJogo3A : V3A.teimosinha = NUDteimosinha3A : V3A.nomeJogo = NUDnomeJogo3A
        V3A.bolao = NUDbolao3A : V3A.cotasBolao = NUDcotasBolao3A : V3A.CbBolao = CbAtivarBolao3A
        V3A.CbNomeJogo = CbImprimirNomeJogo3A : V3A.CbNumVol = CbImprimirNumVol3A
        V3A.CbTeimosinha = CbAtivarTeimosinha3A : V3A.ComboTeimosinha = ComboBTeimosinha3A
        V3A.CbMarca = CbMarca3A
        L.Add(V3A)

        Dim V3A20 As New MisureVolante
        V3A20.Nome = "3A_20" : V3A20.Attivo = RBAtivarVolante3A_20
        V3A20.primaRiga = NUDprimaRiga3A_20 : V3A20.traRighe = NUDtraRighe3A_20 : V3A20.traColonne = NUDtraColonne3A_20
        V3A20.Gruppi = {NUDprimaColonna3A_20, NUDsecondoGruppo3A_20, NUDterzoGruppo3A_20}
        V3A20.numJogo = NUDnumJogo3A_20 : V3A20.teimosinha = NUDteimosinha3A_20 : V3A20.nomeJogo = NUDnomeJogo3A_20
        V3A20.bolao = NUDbolao3A_20 : V3A20.cotasBolao = NUDcotasBolao3A_20 : V3A20.CbBolao = CbAtivarBolao3A_20
        V3A20.CbNomeJogo = CbImprimirNomeJogo3A_20 : V3A20.CbNumVol = CbImprimirNumVol3A_20
        V3A20.CbTeimosinha = CbAtivarTeimosinha3A_20 : V3A20.ComboTeimosinha = ComboBTeimosinha3A_20
        V3A20.CbMarca = CbMarca3A_20
        L.Add(V3A20)

        Return L
    End Function

    ''' <summary>
    ''' The slip type whose "Imprimir nesse tipo de volante" is checked; the one of the selected
    ''' tab when none is.
    ''' </summary>
    Private Function VolanteAttivo() As MisureVolante
        Dim L As List(Of MisureVolante) = TuttiIVolanti()
        For Each M As MisureVolante In L
            If M.Attivo.Checked Then Return M
        Next
        Return L(Math.Max(0, TabControlMedidas.SelectedIndex))
    End Function

    ''' <summary>
    ''' The bets to print: those of the chosen interval, or all the bets of the system.
    ''' </summary>
    Private Function ListaDaStampare() As List(Of TipoColonna)
        If FimIntervalo > 0 Then Return ListaColonneIntervalo
        Return ListaColonne
    End Function

#End Region

#Region " Posizione dei segni (come i metodi 3A_20) "

    ''' <summary>
    ''' Width and height of the number marks for the chosen marking size (ComboBox index 0, 1,
    ''' other). Small marks are those of the bet size, teimosinha and bolão lines.
    ''' </summary>
    Private Function DimensioneMarca(ByVal M As MisureVolante, ByVal Piccola As Boolean) As Size
        Dim Indice As Integer = -1
        If M.CbMarca IsNot Nothing Then Indice = M.CbMarca.SelectedIndex
        If Piccola Then
            If Indice = 0 Then Return New Size(7, 3)
            If Indice = 1 Then Return New Size(8, 4)
            Return New Size(9, 4)
        End If
        If Indice = 0 Then Return New Size(9, 5)
        If Indice = 1 Then Return New Size(10, 6)
        Return New Size(12, 7)
    End Function

    ''' <summary>
    ''' Mark of number N (1-25) in the group at ColGruppo: numbers 1-5 four row steps past the
    ''' first row, 21-25 on it; inside a row each number one column step further.
    ''' </summary>
    Private Function RettDezena(ByVal M As MisureVolante, ByVal N As Byte, ByVal ColGruppo As Integer) As Rectangle
        If M.Nome = "3A_20" Then Return AssegnaRect3A_20(N, ColGruppo)
        Dim Riga As Integer = M.primaRiga.Value + M.traRighe.Value * (4 - (N - 1) \ 5)
        Dim Col As Integer = ColGruppo + M.traColonne.Value * ((N - 1) Mod 5)
        Dim D As Size = DimensioneMarca(M, False)
        Return New Rectangle(Riga, Col, D.Width, D.Height)
    End Function

    ''' <summary>
    ''' Mark of the bet size (15 to 20 numbers), half a row step apart.
    ''' </summary>
    Private Function RettNumJogo(ByVal M As MisureVolante, ByVal N As Integer) As Rectangle
        If M.Nome = "3A_20" Then Return AssegnaRectNumJogo3A_20(N)
        Dim Col As Integer = M.primaRiga.Value + M.traRighe.Value / 2 * (N - 15)
        Dim D As Size = DimensioneMarca(M, True)
        Return New Rectangle(Col + 1, M.numJogo.Value, D.Width, D.Height)
    End Function

    ''' <summary>
    ''' Index of the chosen teimosinha among the options of the slip (0 = the first).
    ''' </summary>
    Private Function IndiceTeimosinha(ByVal M As MisureVolante) As Integer
        If M.ComboTeimosinha IsNot Nothing Then Return Math.Max(0, M.ComboTeimosinha.SelectedIndex)
        For I As Integer = 0 To M.RbTeimosinha.Length - 1
            If M.RbTeimosinha(I).Checked Then Return I
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Mark of the teimosinha: each option one row step apart from the first row.
    ''' </summary>
    Private Function RettTeimosinha(ByVal M As MisureVolante) As Rectangle
        If M.Nome = "3A_20" Then
            Dim Voce As Object = M.ComboTeimosinha.SelectedItem
            Return AssegnaRectTeimosinha3A_20(If(Voce Is Nothing, 3, CByte(Val(Voce))))
        End If
        Dim Col As Integer = M.primaRiga.Value + M.traRighe.Value * IndiceTeimosinha(M)
        Dim D As Size = DimensioneMarca(M, True)
        Return New Rectangle(Col + 1, M.teimosinha.Value, D.Width, D.Height)
    End Function

    ''' <summary>
    ''' Bolão shares as StampaCotasBolao3A_20 marks them: 100 in its own box, else digit by digit.
    ''' </summary>
    Private Sub StampaCotasBolao(ByVal M As MisureVolante, ByVal Num As Byte, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If M.Nome = "3A_20" Then
            StampaCotasBolao3A_20(Num, e)
            Exit Sub
        End If
        Dim D As Size = DimensioneMarca(M, True)
        If Num = 100 Then
            StampaSegno(e, New Rectangle(M.primaRiga.Value, M.bolao.Value + AlturaLinhasBolao * 2, D.Width, D.Height))
            Exit Sub
        End If
        Dim StrNum As String = Format(Num, "")
        For I As Integer = 0 To StrNum.Length - 1
            Dim Numero As Byte = Val(StrNum(I))
            Dim Col, Riga As Single
            If I = 0 Then
                Col = M.primaRiga.Value + M.traRighe.Value / 2 * (Numero - 1)
                Riga = M.bolao.Value
            Else
                Col = M.primaRiga.Value + M.traRighe.Value / 2 * Numero
                Riga = M.bolao.Value + AlturaLinhasBolao
            End If
            StampaSegno(e, New Rectangle(Col, Riga, D.Width, D.Height))
        Next
    End Sub

#End Region

#Region " Stampa "

    ''' <summary>
    ''' Prints one slip: the bets in their groups, the bet size, teimosinha and bolão when
    ''' active, and the line "name of the system - slip number".
    ''' </summary>
    Private Sub StampaVolante(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal M As MisureVolante, ByVal Apostas As List(Of Byte()), ByVal NumVolante As Integer)
        For A As Integer = 0 To Math.Min(Apostas.Count, M.Gruppi.Length) - 1
            If IsNothing(Apostas(A)) Then Continue For
            For Each N As Byte In Apostas(A)
                StampaSegno(e, RettDezena(M, N, M.Gruppi(A).Value))
            Next
        Next

        If M.numJogo IsNot Nothing AndAlso Apostas.Count > 0 AndAlso Not IsNothing(Apostas(0)) Then
            StampaSegno(e, RettNumJogo(M, Apostas(0).Length))
        End If

        If M.CbTeimosinha IsNot Nothing AndAlso M.CbTeimosinha.Checked Then
            StampaSegno(e, RettTeimosinha(M))
        End If

        If M.CbBolao IsNot Nothing AndAlso M.CbBolao.Checked Then
            StampaCotasBolao(M, M.cotasBolao.Value, e)
        End If

        Dim Testo As String = ""
        If M.CbNomeJogo.Checked Then Testo = NomeSistemaLF & ""
        If M.CbNumVol.Checked Then
            If Testo <> "" Then Testo &= " - "
            Testo &= Format(NumVolante, "000")
        End If
        If Testo <> "" Then
            Using F As New Font("Arial", 8, FontStyle.Regular)
                e.Graphics.DrawString(Testo, F, Brushes.Black, M.primaRiga.Value, M.nomeJogo.Value)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Slip-sized paper with no margins, so the measures count from the edge of the slip.
    ''' </summary>
    Private Sub ImpostaPagina(ByVal Doc As System.Drawing.Printing.PrintDocument, ByVal Nome As String)
        Doc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Volante", 334, 732)
        Doc.DefaultPageSettings.Margins.Bottom = 0
        Doc.DefaultPageSettings.Margins.Top = 0
        Doc.DefaultPageSettings.Margins.Left = 0
        Doc.DefaultPageSettings.Margins.Right = 0
        Doc.DocumentName = Nome
    End Sub

    Private Sub MenuP_Imprimir_Test_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuP_Imprimir_Test.Click
        ImpostaPagina(PrintDocumentTest, "Volante de teste")
        PrintDialog1.PrinterSettings = PrintDocumentTest.PrinterSettings
        PrintDialog1.Document = PrintDocumentTest
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.PrintToFile = False
        PrintDialog1.AllowSomePages = False

        If PrintDialog1.ShowDialog = DialogResult.OK Then
            PrintDocumentTest.PrinterSettings = PrintDialog1.PrinterSettings
            ' A fresh controller (see Lotofacil MenuP_Imprimir_Fechamento_AntePrima_Click).
            PrintDocumentTest.PrintController = New System.Drawing.Printing.StandardPrintController
            If CbPreView.Checked Then
                PrintPreviewDialog1.Document = PrintDocumentTest
                PrintPreviewDialog1.ShowDialog()
            Else
                PrintDocumentTest.Print()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Test slip: a game of 18 numbers touching every row and column in each group.
    ''' </summary>
    Private Sub PrintDocumentTest_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentTest.PrintPage
        Dim M As MisureVolante = VolanteAttivo()
        Dim LCol As Byte() = {1, 2, 3, 4, 5, 6, 9, 10, 11, 15, 16, 17, 20, 21, 22, 23, 24, 25}
        Dim Apostas As New List(Of Byte())
        For Each G As NumericUpDown In M.Gruppi
            Apostas.Add(LCol)
        Next
        StampaVolante(e, M, Apostas, 0)
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Prints the system (or the chosen interval), one slip per page. A page range is a range
    ''' of slips.
    ''' </summary>
    Private Sub MenuP_Imprimir_Proprieta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuP_Imprimir_Proprieta.Click
        Dim Lista As List(Of TipoColonna) = ListaDaStampare()
        Dim ApV As Integer = VolanteAttivo().Gruppi.Length

        Inc = 0
        NumVol = 0

        ImpostaPagina(PrintDocumentSistema, "Fechamento: " & NomeSistemaLF)
        PrintDialog1.PrinterSettings = PrintDocumentSistema.PrinterSettings
        PrintDialog1.Document = PrintDocumentSistema
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.PrintToFile = False

        If Lista.Count <> 0 Then
            Dim Volanti As Integer = Lista.Count \ ApV
            If Lista.Count Mod ApV <> 0 Then Volanti += 1
            PrintDialog1.AllowSomePages = True
            PrintDialog1.PrinterSettings.MinimumPage = 1
            PrintDialog1.PrinterSettings.FromPage = 1
            PrintDialog1.PrinterSettings.MaximumPage = Volanti
            PrintDialog1.PrinterSettings.ToPage = Volanti
        Else
            PrintDialog1.AllowSomePages = False
        End If

        If PrintDialog1.ShowDialog = DialogResult.OK Then

            ' Same rule as the print on A4 paper: only subscribers, or the example system.
            If (TipoUtente = "assinante") Or (TipoSistema = "esempio") Then

                If Lista.Count <> 0 Then
                    PrintDocumentSistema.PrinterSettings = PrintDialog1.PrinterSettings
                    If PrintDialog1.PrinterSettings.PrintRange = System.Drawing.Printing.PrintRange.SomePages Then
                        NumVol = PrintDialog1.PrinterSettings.FromPage - 1
                        Inc = NumVol * ApV
                    End If
                    IncInizio = Inc
                    NumVolInizio = NumVol
                    PrintDocumentSistema.PrintController = New System.Drawing.Printing.StandardPrintController

                    If CbPreView.Checked Then
                        PrintPreviewDialog1.Document = PrintDocumentSistema
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        PrintDocumentSistema.Print()
                    End If
                Else
                    MsgBox("Não tem apostas para imprimir..", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                End If

            Else
                MsgBox("Sem assinatura não é possível imprimir jogos importados ou gerados." & vbCrLf &
                       "Com o cadastro é possível imprimir apenas os jogos de exemplo!",
                       MsgBoxStyle.Information)
            End If

        End If
    End Sub

    ''' <summary>
    ''' One slip per page with the next two or three bets from Inc on; NumVol counts the slips.
    ''' </summary>
    Private Sub PrintDocumentSistema_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentSistema.PrintPage
        Dim Lista As List(Of TipoColonna) = ListaDaStampare()
        Dim M As MisureVolante = VolanteAttivo()

        Dim Apostas As New List(Of Byte())
        For A As Integer = Inc To Math.Min(Inc + M.Gruppi.Length, Lista.Count) - 1
            Apostas.Add(Lista(A).Colonna)
        Next

        If Apostas.Count > 0 Then
            NumVol += 1
            StampaVolante(e, M, Apostas, NumVol)
            Inc += Apostas.Count
        End If

        Dim PS As System.Drawing.Printing.PrinterSettings = PrintDocumentSistema.PrinterSettings
        e.HasMorePages = Inc < Lista.Count AndAlso
            Not (PS.PrintRange = System.Drawing.Printing.PrintRange.SomePages AndAlso NumVol >= PS.ToPage)

        If Not e.HasMorePages Then
            Inc = IncInizio
            NumVol = NumVolInizio
        End If
    End Sub

#End Region

#Region " Registro: misure dei volantes "

    ''' <summary>
    ''' Every NumericUpDown, CheckBox, ComboBox and RadioButton of the measures box, recursively.
    ''' </summary>
    Private Sub ControlliMisure(ByVal Padre As Control, ByVal L As List(Of Control))
        For Each C As Control In Padre.Controls
            If TypeOf C Is NumericUpDown OrElse TypeOf C Is CheckBox OrElse TypeOf C Is ComboBox OrElse TypeOf C Is RadioButton Then
                L.Add(C)
            End If
            If C.HasChildren Then ControlliMisure(C, L)
        Next
    End Sub

    ''' <summary>
    ''' Reads the saved measures from HKCU\Software\TelriLix, one value per control; a control
    ''' without a saved value keeps its default.
    ''' </summary>
    Public Sub LeggeRegistro()
        Dim MyReg As Microsoft.Win32.RegistryKey = Nothing
        Try
            MyReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ChiaveRegistro)
            Dim L As New List(Of Control)
            ControlliMisure(GroupBoxAdjustarMedidas, L)
            For Each C As Control In L
                Dim Valore As Object = MyReg.GetValue(PrefissoRegistro & C.Name)
                If Valore Is Nothing Then Continue For
                Try
                    If TypeOf C Is NumericUpDown Then
                        Dim Nud As NumericUpDown = C
                        Nud.Value = Math.Min(Nud.Maximum, Math.Max(Nud.Minimum, CDec(Valore)))
                    ElseIf TypeOf C Is ComboBox Then
                        Dim Cb As ComboBox = C
                        Dim I As Integer = CInt(Valore)
                        If I < Cb.Items.Count Then Cb.SelectedIndex = I
                    ElseIf TypeOf C Is CheckBox Then
                        CType(C, CheckBox).Checked = CBool(Valore)
                    ElseIf TypeOf C Is RadioButton Then
                        If CBool(Valore) Then CType(C, RadioButton).Checked = True
                    End If
                Catch ex As Exception
                    ' A value that does not parse leaves the control at its default.
                End Try
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            If MyReg IsNot Nothing Then MyReg.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the measures under the same names LeggeRegistro reads. Returns False after
    ''' showing the error.
    ''' </summary>
    Public Function SalvaRegistro() As Boolean
        Dim Efetuato As Boolean = True
        Dim MyReg As Microsoft.Win32.RegistryKey = Nothing
        Try
            MyReg = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(ChiaveRegistro)
            Dim L As New List(Of Control)
            ControlliMisure(GroupBoxAdjustarMedidas, L)
            For Each C As Control In L
                If TypeOf C Is NumericUpDown Then
                    MyReg.SetValue(PrefissoRegistro & C.Name, CType(C, NumericUpDown).Value)
                ElseIf TypeOf C Is ComboBox Then
                    MyReg.SetValue(PrefissoRegistro & C.Name, CType(C, ComboBox).SelectedIndex)
                ElseIf TypeOf C Is CheckBox Then
                    MyReg.SetValue(PrefissoRegistro & C.Name, CType(C, CheckBox).Checked)
                ElseIf TypeOf C Is RadioButton Then
                    MyReg.SetValue(PrefissoRegistro & C.Name, CType(C, RadioButton).Checked)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Efetuato = False
        Finally
            If MyReg IsNot Nothing Then MyReg.Close()
        End Try
        Return Efetuato
    End Function

    Private Sub MenuP_Salva_Salva_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuP_Salva_Salva.Click
        If SalvaRegistro() Then
            MsgBox("Concluido!", MsgBoxStyle.Exclamation)
        End If
    End Sub

#End Region

#Region " Eventi del form "

    Private Sub ImprimirVolantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Name = "DEV-WORKSTATION" Then PanelH.Visible = True

        Me.Text = "TelriLix - Imprimir volantes (" & NomeSistemaLF & ")"

        LeggeRegistro()

        PanelRBteimosinhaOld.Enabled = CBattivaTeimosinhaOld.Checked
        PanelRBteimosinha.Enabled = CBattivaTeimosinha.Checked
        PanelRBteimosinhaBolao.Enabled = CBattivaTeimosinhaBolao.Checked

        ' The tab of the slip type to print comes to the front.
        Dim L As List(Of MisureVolante) = TuttiIVolanti()
        For I As Integer = 0 To L.Count - 1
            If L(I).Attivo.Checked Then
                TabControlMedidas.SelectedIndex = I
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Disposing on close means this instance cannot be shown again; create a new form for each use.
    ''' </summary>
    Private Sub ImprimirVolantes_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dispose()
    End Sub

    Private Sub ButtonFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Developer aid (the hidden panel H): lets the window be resized.
    ''' </summary>
    Private Sub ButtonForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonForm.Click
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
    End Sub

    ''' <summary>
    ''' Chooses the interval of bets to print; an empty or invalid interval prints them all.
    ''' </summary>
    Private Sub MenuP_Intervalo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuP_Intervalo.Click
        Dim F As New ImprimirVolantes_Intervalo
        F.IntervaloApostasInicio = If(InicioIntervalo > 0, InicioIntervalo, 1)
        F.IntervaloApostasFim = If(FimIntervalo > 0, FimIntervalo, ListaColonne.Count)
        If F.ShowDialog(Me) = DialogResult.OK Then
            Try
                InicioIntervalo = Math.Max(1, F.IntervaloApostasInicio)
                FimIntervalo = Math.Min(ListaColonne.Count, F.IntervaloApostasFim)
            Catch ex As Exception
                InicioIntervalo = 0
                FimIntervalo = 0
            End Try
            ListaColonneIntervalo.Clear()
            If InicioIntervalo > 0 AndAlso FimIntervalo >= InicioIntervalo Then
                For I As Integer = InicioIntervalo - 1 To FimIntervalo - 1
                    ListaColonneIntervalo.Add(ListaColonne(I))
                Next
            Else
                InicioIntervalo = 0
                FimIntervalo = 0
            End If
        End If
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Only one slip type is printed: checking one clears the others (as RBAtivarVolante3A_20 does).
    ''' </summary>
    Private Sub RBAtivarVolante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            RBAtivarVolanteOld.CheckedChanged, RBAtivarVolanteNew.CheckedChanged, RBAtivarVolanteBolao.CheckedChanged,
            RBAtivarVolanteInd.CheckedChanged, RBAtivarVolanteInd19_20.CheckedChanged, RBAtivarVolante3A.CheckedChanged
        Dim Rb As RadioButton = sender
        If Not Rb.Checked Then Exit Sub
        For Each Altro As RadioButton In {RBAtivarVolanteOld, RBAtivarVolanteNew, RBAtivarVolanteBolao, RBAtivarVolanteInd,
                                          RBAtivarVolanteInd19_20, RBAtivarVolante3A, RBAtivarVolante3A_20}
            If Altro IsNot Rb Then Altro.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' The slip type of the selected tab becomes the one to print.
    ''' </summary>
    Private Sub TabControlMedidas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControlMedidas.SelectedIndexChanged
        Dim L As List(Of MisureVolante) = TuttiIVolanti()
        If TabControlMedidas.SelectedIndex >= 0 And TabControlMedidas.SelectedIndex < L.Count Then
            L(TabControlMedidas.SelectedIndex).Attivo.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The teimosinha options can only be used while their checkbox is ticked.
    ''' </summary>
    Private Sub CBattivaTeimosinha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            CBattivaTeimosinha.CheckedChanged, CBattivaTeimosinhaOld.CheckedChanged, CBattivaTeimosinhaBolao.CheckedChanged
        PanelRBteimosinha.Enabled = CBattivaTeimosinha.Checked
        PanelRBteimosinhaOld.Enabled = CBattivaTeimosinhaOld.Checked
        PanelRBteimosinhaBolao.Enabled = CBattivaTeimosinhaBolao.Checked
    End Sub

#End Region

#Region " Figure di aiuto delle misure "

    Private Function CercaControllo(ByVal Padre As Control, ByVal Nome As String) As Control
        For Each C As Control In Padre.Controls
            If String.Equals(C.Name, Nome, StringComparison.OrdinalIgnoreCase) Then Return C
            Dim Trovato As Control = CercaControllo(C, Nome)
            If Trovato IsNot Nothing Then Return Trovato
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Moving over the panel of a measure shows the picture that explains it: PanelX shows PbX.
    ''' </summary>
    Private Sub PanelMisura_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
            PanelBolao3A.MouseMove, PanelBolaoInd.MouseMove, PanelNomeJogo3A.MouseMove, PanelNomeJogoBolao.MouseMove,
            PanelNomeJogoInd.MouseMove, PanelNomeJogoNew.MouseMove, PanelNomeJogoOld.MouseMove, PanelNumJogo.MouseMove,
            PanelNumJogo3A.MouseMove, PanelNumJogo3A_20.MouseMove, PanelNumJogoBolao.MouseMove, PanelNumJogoInd.MouseMove,
            PanelNumJogoInd19_20.MouseMove, PanelPrimaColonna.MouseMove, PanelPrimaColonna3A.MouseMove,
            PanelPrimaColonna3A_20.MouseMove, PanelPrimaColonnaBolao.MouseMove, PanelPrimaColonnaInd.MouseMove,
            PanelPrimaColonnaInd19_20.MouseMove, PanelPrimaColonnaOld.MouseMove, PanelPrimaRiga.MouseMove,
            PanelPrimaRiga3A.MouseMove, PanelPrimaRiga3A_20.MouseMove, PanelPrimaRigaBolao.MouseMove,
            PanelPrimaRigaInd.MouseMove, PanelPrimaRigaInd19_20.MouseMove, PanelPrimaRigaOld.MouseMove,
            PanelSecondoGruppo.MouseMove, PanelSecondoGruppo3A.MouseMove, PanelSecondoGruppo3A_20.MouseMove,
            PanelSecondoGruppoBolao.MouseMove, PanelSecondoGruppoInd.MouseMove, PanelSecondoGruppoInd19_20.MouseMove,
            PanelSecondoGruppoOld.MouseMove, PanelTeimosinha.MouseMove, PanelTeimosinha3A.MouseMove,
            PanelTeimosinha3A_20.MouseMove, PanelTeimosinhaBolao.MouseMove, PanelTeimosinhaOld.MouseMove,
            PanelTerceiroGruppoInd.MouseMove, PanelTerceiroGruppoInd19_20.MouseMove, PanelTerzoGruppo3A.MouseMove,
            PanelTerzoGruppo3A_20.MouseMove, PanelTraColonne.MouseMove, PanelTraColonne3A.MouseMove,
            PanelTraColonne3A_20.MouseMove, PanelTraColonneBolao.MouseMove, PanelTraColonneInd.MouseMove,
            PanelTraColonneInd19_20.MouseMove, PanelTraColonneOld.MouseMove, PanelTraRighe.MouseMove,
            PanelTraRighe3A.MouseMove, PanelTraRighe3A_20.MouseMove, PanelTraRigheBolao.MouseMove,
            PanelTraRigheInd.MouseMove, PanelTraRigheInd19_20.MouseMove, PanelTraRigheOld.MouseMove
        Dim Nome As String = "Pb" & CType(sender, Control).Name.Substring("Panel".Length)
        Dim Pb As Control = CercaControllo(GroupBoxAdjustarMedidas, Nome)
        If Pb IsNot Nothing Then Pb.Visible = True
    End Sub

    ''' <summary>
    ''' Moving over the tab itself hides the pictures of its measures again.
    ''' </summary>
    Private Sub TabPageVolante_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _
            TabPageVolante3Apostas.MouseMove, TabPageVolanteBolao.MouseMove, TabPageVolanteInd.MouseMove,
            TabPageVolanteInd19_20.MouseMove, TabPageVolanteNew.MouseMove, TabPageVolanteOld.MouseMove,
            TabPageVolante_3_20.MouseMove
        NascondiFigure(CType(sender, Control))
    End Sub

    Private Sub NascondiFigure(ByVal Padre As Control)
        For Each C As Control In Padre.Controls
            If TypeOf C Is PictureBox AndAlso C.Visible Then C.Visible = False
            If C.HasChildren Then NascondiFigure(C)
        Next
    End Sub

#End Region

End Class
