Partial Module ModuleGlobale

    ''' <summary>
    ''' Creates the client of the WSlf service (draws, e-mail reports), once, at start-up. Its
    ''' address comes from the setting G_Lotofacil2_com_telmetec_www_WSlf.
    ''' </summary>
    Public Sub InizializzaWebService()
        If IsNothing(WebService) Then
            WebService = New com.telmetec.www.WSlf
        End If
    End Sub

    ''' <summary>
    ''' True when the WSlf service answers (see ConnessioneConWebException); False otherwise.
    ''' </summary>
    Public Function Connessione() As Boolean
        Return ConnessioneConWebException()
    End Function

    ''' <summary>
    ''' Asks the WSlf address with a short time-out (5 s). True only when the service answers with
    ''' success; a WebException (no server, time-out, error status) or any other failure gives False.
    ''' </summary>
    Public Function ConnessioneConWebException() As Boolean
        If IsNothing(WebService) OrElse String.IsNullOrEmpty(WebService.Url) Then Return False
        Dim Risposta As System.Net.HttpWebResponse = Nothing
        Try
            Dim Richiesta As System.Net.HttpWebRequest = CType(System.Net.WebRequest.Create(WebService.Url), System.Net.HttpWebRequest)
            Richiesta.Method = "GET"
            Richiesta.Timeout = 5000
            Richiesta.ReadWriteTimeout = 5000
            Risposta = CType(Richiesta.GetResponse(), System.Net.HttpWebResponse)
            Return CInt(Risposta.StatusCode) >= 200 And CInt(Risposta.StatusCode) < 300
        Catch ex As System.Net.WebException
            Return False
        Catch ex As Exception
            Return False
        Finally
            If Not IsNothing(Risposta) Then Risposta.Close()
        End Try
    End Function

End Module
