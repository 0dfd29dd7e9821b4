' Stand-in, not the real thing, for the WebView2 browser control (NuGet Microsoft.Web.WebView2), with
' only the members NavegadorWv and AtualizarDbWv use. The real control needs the native Windows
' WebView2Loader.dll and the Edge WebView2 runtime, which Mono on Linux cannot load. This one renders
' no page: it keeps the address it is sent to and the scripts it is asked to run, shows them as text
' (address on the first line, then one script a line), raises NavigationCompleted after each address
' and never raises WebMessageReceived.
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.Threading.Tasks
Imports System.Windows.Forms

Namespace Microsoft.Web.WebView2.WinForms

    Public Class WebView2
        Inherits TextBox

        Private SourceField As Uri
        Private ReadOnly ScriptsField As New List(Of String)
        Private NavigazioneInAttesa As Boolean

        Public Event NavigationCompleted As EventHandler(Of Core.CoreWebView2NavigationCompletedEventArgs)
        Public Event WebMessageReceived As EventHandler(Of Core.CoreWebView2WebMessageReceivedEventArgs)

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            ScrollBars = ScrollBars.Both
            WordWrap = False
        End Sub

        ' The address shown; setting it "loads" it: the scripts start over and NavigationCompleted follows.
        Public Property Source As Uri
            Get
                Return SourceField
            End Get
            Set(value As Uri)
                SourceField = value
                ScriptsField.Clear()
                Mostra()
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(AddressOf Completata)) Else NavigazioneInAttesa = True
            End Set
        End Property

        Public Function EnsureCoreWebView2Async(Optional ByVal environment As Object = Nothing) As Task
            Return Task.FromResult(True)
        End Function

        ' Keeps and shows the script; its result is always "null", as for a script that returns nothing.
        Public Function ExecuteScriptAsync(ByVal script As String) As Task(Of String)
            ScriptsField.Add(script)
            Mostra()
            Return Task.FromResult("null")
        End Function

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If NavigazioneInAttesa Then
                NavigazioneInAttesa = False
                BeginInvoke(New MethodInvoker(AddressOf Completata))
            End If
        End Sub

        Private Sub Completata()
            RaiseEvent NavigationCompleted(Me, New Core.CoreWebView2NavigationCompletedEventArgs(True))
        End Sub

        Private Sub Mostra()
            Dim Righe As New List(Of String) From {If(SourceField Is Nothing, "", SourceField.ToString())}
            Righe.AddRange(ScriptsField)
            Text = String.Join(vbCrLf, Righe)
        End Sub
    End Class

End Namespace

Namespace Microsoft.Web.WebView2.Core

    Public Class CoreWebView2NavigationCompletedEventArgs
        Inherits EventArgs

        Private ReadOnly IsSuccessField As Boolean

        Friend Sub New(ByVal isSuccess As Boolean)
            IsSuccessField = isSuccess
        End Sub

        Public ReadOnly Property IsSuccess As Boolean
            Get
                Return IsSuccessField
            End Get
        End Property
    End Class

    Public Class CoreWebView2WebMessageReceivedEventArgs
        Inherits EventArgs

        Private ReadOnly MessaggioField As String

        Friend Sub New(ByVal messaggio As String)
            MessaggioField = messaggio
        End Sub

        Public Function TryGetWebMessageAsString() As String
            Return MessaggioField
        End Function
    End Class

End Namespace
