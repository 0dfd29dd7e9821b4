' Holds the shared state for the lottery screens and the helpers that read it. Sorteios is the
' list of past draws, and it stays Nothing until Sub4 or Sub42 fills it from the web service. The
' AssegnaCondInizio routines reset one filter entry and set its draw range from Sorteios and a
' menu option. DezJogo picks the rows of the lookup tables in RedimLC and QuantitaGruppi and sets
' the size of QuantitaCond. The date helpers turn the date text from the service into Date values.
Partial Module ModuleGlobale
    ''' <summary>
    ''' Past draws, one element per draw. Nothing means not loaded yet: Sub4 and Sub42 load only in
    ''' that state, and the AssegnaCondInizio routines then set their range to 0..0.
    ''' </summary>
    Public Sorteios() As TipoSorteios
    Public GruppoCondLF() As TipoGruppoCond
    Public GruppoCondB() As TipoGruppoCondB
    Public Afinidade() As TipoAfinidade
    ''' <summary>
    ''' Price of one column, multiplied by the column count in CalcolaCusto.
    ''' </summary>
    Public CostoColonnaLF As Single
    Public WebService As com.telmetec.www.WSlf
    ''' <summary>
    ''' When this is "assinante", Sub4 and Sub42 keep every draw; otherwise they keep only draws
    ''' older than one year.
    ''' </summary>
    Public TipoUtente As String
    ''' <summary>
    ''' Drives the tables in RedimLC and QuantitaGruppi and the upper bound of QuantitaCond in
    ''' AssegnaCondInizioLF.
    ''' </summary>
    Public DezJogo As Byte
    ''' <summary>
    ''' Counts how many characters of the constant digit string equal N. Only a one-character N can
    ''' match, so a longer N returns 0.
    ''' </summary>
    Public Function TrovaAlgarismoDaNumero(ByVal N As String) As Byte
        Dim Acc As Byte
        Const Num As String = "010203040506070809" & _
                        "10111213" & _
                        "14151617" & _
                        "18192021" & _
                        "22232425"
        For i As Byte = 0 To Num.Length - 1
            If Num(i) = N Then
                Acc += 1
            End If
        Next
        Return Acc
    End Function
    ''' <summary>
    ''' The result depends only on DezJogo: 15→17, 16→15, 17→13, 18→10, 19→8, 20→6. Any other value
    ''' keeps the starting 17.
    ''' </summary>
    Public Function RedimLC(ByVal D As Byte) As Byte
        Dim LC As Byte = 17
        Select Case DezJogo
            Case 15
                LC = 17
            Case 16
                LC = 15
            Case 17
                LC = 13
            Case 18
                LC = 10
            Case 19
                LC = 8
            Case 20
                LC = 6
        End Select
        Return LC
    End Function
    ''' <summary>
    ''' Two-level table keyed by DezJogo, then N. DezJogo 20 and any value outside 15–19 use the
    ''' last table. For example, DezJogo 18 with N 3 gives 6. An N of 0 or above each table's listed
    ''' cases gives 1.
    ''' </summary>
    Public Function QuantitaGruppi(ByVal N As Byte) As Byte
        Select Case DezJogo
            Case 15
                Select Case N
                    Case 1
                        Return 10
                    Case 2
                        Return 7
                    Case 3
                        Return 5
                    Case 4, 5
                        Return 3
                    Case 6, 7
                        Return 2
                    Case Else
                        Return 1
                End Select
            Case 16
                Select Case N
                    Case 1
                        Return 9
                    Case 2
                        Return 8
                    Case 3
                        Return 5
                    Case 4
                        Return 4
                    Case 5
                        Return 3
                    Case 6, 7, 8
                        Return 2
                    Case Else
                        Return 1
                End Select
            Case 17
                Select Case N
                    Case 1, 2
                        Return 8
                    Case 3
                        Return 5
                    Case 4
                        Return 4
                    Case 5
                        Return 3
                    Case 6, 7, 8
                        Return 2
                    Case Else
                        Return 1
                End Select
            Case 18
                Select Case N
                    Case 1
                        Return 7
                    Case 2, 3
                        Return 6
                    Case 4
                        Return 4
                    Case 5, 6
                        Return 3
                    Case 7, 8, 9
                        Return 2
                    Case Else
                        Return 1
                End Select
            Case 19
                Select Case N
                    Case 1, 2, 3
                        Return 6
                    Case 4, 5
                        Return 4
                    Case 6
                        Return 3
                    Case 7, 8, 9
                        Return 2
                    Case Else
                        Return 1
                End Select
            Case Else
                Select Case N
                    Case 1, 2, 3, 4
                        Return 5
                    Case 5
                        Return 4
                    Case 6
                        Return 3
                    Case 7, 8, 9, 10
                        Return 2
                    Case Else
                        Return 1
                End Select
        End Select
    End Function
    ''' <summary>
    ''' Fixed table that ignores DezJogo, for example N 3 gives 4 and N 0 or 8 and up give 1.
    ''' </summary>
    Public Function QuantitaGruppiVecchio(ByVal N As Byte) As Byte
        Select Case N
            Case 1
                Return 10
            Case 2
                Return 5
            Case 3
                Return 4
            Case 4
                Return 3
            Case 5, 6, 7
                Return 2
            Case Else
                Return 1
        End Select
    End Function

    ''' <summary>
    ''' GruppoCondLF must already have an element at index G, because only that element's members
    ''' are resized here.
    ''' </summary>
    Public Sub AssegnaCondInizioLF(ByVal G As Integer, ByVal NomeFiltroPers As String)
        ReDim GruppoCondLF(G).NumeriCond(24)
        ' Gives indices 0..DezJogo, so there is one counter per possible hit count in a game of
        ' DezJogo numbers.
        ReDim GruppoCondLF(G).QuantitaCond(DezJogo)
        GruppoCondLF(G).Attivo = True
        GruppoCondLF(G).FiltroPers = "Grupo chaves " & Format(NomeFiltroPers, "")
        If IsNothing(Sorteios) = True Then
            GruppoCondLF(G).NUDi = 0
            GruppoCondLF(G).NUDf = 0
        Else
            ' With the menu option checked, the range covers the last 20 draws. For example, with
            ' 100 draws NUDi=81 and NUDf=100, which counts 81 through 100 inclusive as 20.
            If My.Forms.Lotofacil.MenuP_Opcoes_Sorteios_20.Checked = True Then
                GruppoCondLF(G).NUDi = Sorteios.Length - 19
            Else
                GruppoCondLF(G).NUDi = 1
            End If
            GruppoCondLF(G).NUDf = Sorteios.Length
        End If
        GruppoCondLF(G).MaisFiltros.Attivo = False
    End Sub
    ''' <summary>
    ''' Same reset as AssegnaCondInizioLF, applied to GruppoCondB. Here the arrays have fixed sizes:
    ''' 25 present and absent flags and Quantita indices 0..25.
    ''' </summary>
    Public Sub AssegnaCondInizioB(ByVal G As Integer)
        ReDim GruppoCondB(G).NumeriPresenti(24)
        ReDim GruppoCondB(G).NumeriAssenti(24)
        ReDim GruppoCondB(G).Quantita(25)
        GruppoCondB(G).Attivo = True
        GruppoCondB(G).FiltroPers = ""
        If IsNothing(Sorteios) = True Then
            GruppoCondB(G).NUDi = 0
            GruppoCondB(G).NUDf = 0
        Else
            If My.Forms.Lotofacil.MenuP_Opcoes_Sorteios_20.Checked = True Then
                GruppoCondB(G).NUDi = Sorteios.Length - 19
            Else
                GruppoCondB(G).NUDi = 1
            End If
            GruppoCondB(G).NUDf = Sorteios.Length
        End If
    End Sub
    ''' <summary>
    ''' Same range rule as the other AssegnaCondInizio routines. NumeroBase goes back to 0 and
    ''' Quantita gets indices 0..14.
    ''' </summary>
    Public Sub AssegnaCondInizioAf(ByVal G As Integer)
        Afinidade(G).NumeroBase = 0
        ReDim Afinidade(G).NumeriAf(24)
        ReDim Afinidade(G).Quantita(14)
        Afinidade(G).Attivo = True
        If IsNothing(Sorteios) = True Then
            Afinidade(G).NUDi = 0
            Afinidade(G).NUDf = 0
        Else
            If My.Forms.Lotofacil.MenuP_Opcoes_Sorteios_20.Checked = True Then
                Afinidade(G).NUDi = Sorteios.Length - 19
            Else
                Afinidade(G).NUDi = 1
            End If
            Afinidade(G).NUDf = Sorteios.Length
        End If
    End Sub
    Public Function CalcolaCusto(ByVal N As Integer) As String
        Dim Costo As String
        ' Format uses the current culture's decimal separator. For example, 10 columns at 2.5
        ' gives "25.00" in a culture that uses a point.
        Costo = Format(N * CostoColonnaLF, "0.00")
        Return Costo
    End Function

    ''' <summary>
    ''' Accepts "d/m/yyyy" with a numeric month, or "d-mon-yy" with a month abbreviation and a short
    ''' or long year. If neither separator is present, all parts stay 0 and both Date constructors
    ''' throw.
    ''' </summary>
    Public Function TrasformaStringInData(ByVal S As String) As Date
        S = Trim(S)
        Dim GG, MM, AAAA As Integer

        If S.Contains("/") Then
            Dim Dat() As String = S.Split("/"c)
            GG = Val(Dat(0))
            MM = Val(Dat(1))
            AAAA = Val(Dat(2))
        ElseIf S.Contains("-") Then
            Dim Dat() As String = S.Split("-"c)
            GG = Val(Dat(0))
            MM = MeseDaNomeANumero(Dat(1))
            AAAA = DaAnnoCortoAlungo(Dat(2))
        End If

        ' If the day and month are out of range, the two are swapped and tried again. For example,
        ' "03/25/2020" fails as day 3 of month 25 and comes back as March 25. If the retry also
        ' fails, the exception reaches the caller.
        Try
            Return New Date(AAAA, MM, GG)
        Catch ex As Exception
            Return New Date(AAAA, GG, MM)
        End Try
    End Function
    ''' <summary>
    ''' Matching ignores case. The abbreviations come from several languages. Any unrecognised name
    ''' returns 1.
    ''' </summary>
    Public Function MeseDaNomeANumero(ByVal Nome As String) As Integer
        Dim N As Integer = 1
        Nome = LCase(Nome)
        Select Case Nome
            Case "jan", "gen"
                N = 1
            Case "feb", "fev"
                N = 2
            Case "mar"
                N = 3
            Case "apr", "abr"
                N = 4
            Case "may", "mag", "mai"
                N = 5
            Case "jun", "giu"
                N = 6
            Case "jul", "lug"
                N = 7
            Case "aug", "ago"
                N = 8
            Case "sep", "set"
                N = 9
            Case "oct", "ott", "out"
                N = 10
            Case "nov"
                N = 11
            Case "dec", "dic", "dez"
                N = 12
        End Select
        Return N
    End Function
    ''' <summary>
    ''' A two-character year gets "20" in front. Any other length goes through Val unchanged.
    ''' </summary>
    Public Function DaAnnoCortoAlungo(ByVal Anno As String) As Integer
        Anno = Trim(Anno)
        If Anno.Length = 2 Then
            Return Val("20" & Anno)
        Else
            Return Val(Anno)
        End If
    End Function


    ''' <summary>
    ''' Sub4 starts as True, so True is returned when Sorteios is already loaded and also when the
    ''' connection check is false. False comes only from a failed load.
    ''' </summary>
    Public Function Sub4() As Boolean
        Sub4 = True
        If IsNothing(Sorteios) Then
            If ConnessioneConWebException() Then
                Dim S As String = ""
                Dim VIni As Integer = 1
                Dim VFin As Integer = 500
                Dim iPlus As Integer = VFin
                ' Waits 20000 milliseconds per call on the web service proxy.
                WebService.Timeout = 20000
                Try
                    ' Asks for draws in windows of 500 (1–500, then 501–1000, and so on) until the
                    ' service replies "FIM".
                    Do
                        S = WebService.CaricaRisultatiLotofacilMinMax("<webservice-password>", VIni, VFin)
                        If Trim(S) <> "FIM" Then
                            Dim CC() As String = {"#"}
                            ' Records are separated by '#' and empty pieces are dropped. In each
                            ' record the fields are separated by '&': number, date, then the 15
                            ' drawn numbers in fields 2–16.
                            Dim Er() As String = S.Split(CC, StringSplitOptions.RemoveEmptyEntries)
                            Dim DataSistemaMenoUnAnno As Date = Now.AddYears(-1)
                            ' The next free index is taken again from the array for each window,
                            ' so each window adds to what earlier windows stored.
                            Dim SorteiosLength As Integer
                            If IsNothing(Sorteios) Then
                                SorteiosLength = 0
                            Else
                                SorteiosLength = Sorteios.Length
                            End If
                            For W As Integer = 0 To Er.Length - 1
                                Dim Epp() As String = Er(W).Split("&"c)
                                Dim DDD As Date = TrasformaStringInData(Epp(1))
                                If TipoUtente = "assinante" Or DDD < DataSistemaMenoUnAnno Then
                                    ReDim Preserve Sorteios(SorteiosLength)
                                    ReDim Sorteios(SorteiosLength).Colonna(14)
                                    Sorteios(SorteiosLength).Numero = Epp(0)
                                    Sorteios(SorteiosLength).Data = TrasformaStringInData(Epp(1))
                                    For w1 As Byte = 0 To Sorteios(SorteiosLength).Colonna.Length - 1
                                        Sorteios(SorteiosLength).Colonna(w1) = Epp(w1 + 2)
                                    Next
                                End If
                                SorteiosLength += 1
                            Next
                        End If
                        VIni += iPlus
                        VFin += iPlus
                    Loop Until Trim(S) = "FIM"
                    Return True
                Catch ex As Exception
                    ' Any failure clears Sorteios so no partial list is kept. The next call then
                    ' tries the full load again.
                    Sorteios = Nothing
                    InviaEmailErrori(ex, "", False)
                    MsgBox("Mensagem de erro.." & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
                    Return False
                End Try
            End If
        Else
            Sub4 = True
        End If
    End Function

    ''' <summary>
    ''' Loads every draw in a single service call instead of in windows. The record format, the keep
    ''' rule and the failure handling are the same as in Sub4.
    ''' </summary>
    Public Function Sub42() As Boolean
        Sub42 = True
        If IsNothing(Sorteios) Then
            If ConnessioneConWebException() Then
                Try
                    WebService.Timeout = 20000
                    Dim CC() As String = WebService.CaricaRisultatiLotofacil2("<webservice-password>", 0).Split("#"c)
                    Dim DataSistemaMenoUnAnno As Date = Now.AddYears(-1)
                    ' Stops at Length-2, so the last piece after the final '#' is not parsed as a
                    ' record.
                    For W As Integer = 0 To CC.Length - 2
                        Dim Epp() As String = CC(W).Split("&"c)
                        Dim DDD As Date = TrasformaStringInData(Epp(1))
                        If TipoUtente = "assinante" Or DDD < DataSistemaMenoUnAnno Then
                            ' The draw is stored at index W, the same position as its record in
                            ' the reply.
                            ReDim Preserve Sorteios(W)
                            ReDim Sorteios(W).Colonna(14)
                            Sorteios(W).Numero = Epp(0)
                            Sorteios(W).Data = TrasformaStringInData(Epp(1))
                            For w1 As Byte = 0 To Sorteios(W).Colonna.Length - 1
                                Sorteios(W).Colonna(w1) = Epp(w1 + 2)
                            Next
                        End If
                    Next
                    Return True
                Catch er As Exception
                    Sorteios = Nothing
                    InviaEmailErrori(er, "sub4=1", False)
                    MsgBox("Mensagem de erro.." & vbCrLf & vbCrLf & er.Message, MsgBoxStyle.Critical)
                    Return False
                End Try
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Adds an HTML line break after the value. A Nothing value produces just the break.
    ''' </summary>
    Public Function ChrBR(ByVal Valore As Object) As String
        Return Valore & "<br/>"
    End Function
End Module
