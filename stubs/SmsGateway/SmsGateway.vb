' Stand-in for the SMS gateway that the retail sale calls (the URL in tblSMSMaster, which the
' shipped company database points at http://127.0.0.1:18025/sms?): a small local HTTP server
' that records each message it is sent (the request's query: user, sender, mobile number and the
' message fields) and answers as a gateway does. By hand: `mono SmsGateway.exe [prefix] [log]`
' (default http://127.0.0.1:18025/ and sms.log, one message a line); tests start one in-process.
Imports System.Net

Public Class SmsGateway
    Implements IDisposable

    ''' <summary>Each message received, unescaped, in the order received.</summary>
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly listener As New HttpListener
    Private ReadOnly log As String

    Public Sub New(Optional ByVal prefix As String = "http://127.0.0.1:18025/", Optional ByVal log As String = Nothing)
        Me.log = log
        listener.Prefixes.Add(prefix)
        listener.Start()
        listener.BeginGetContext(AddressOf Received, Nothing)
    End Sub

    Private Sub Received(ByVal result As IAsyncResult)
        If Not listener.IsListening Then Return
        Dim context = listener.EndGetContext(result)
        listener.BeginGetContext(AddressOf Received, Nothing)
        Dim message = Uri.UnescapeDataString(context.Request.Url.Query.TrimStart("?"c))
        SyncLock Messages
            Messages.Add(message)
            If log IsNot Nothing Then IO.File.AppendAllText(log, message & Environment.NewLine)
        End SyncLock
        Dim answer = Text.Encoding.ASCII.GetBytes("Message Submitted")
        context.Response.OutputStream.Write(answer, 0, answer.Length)
        context.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        listener.Close()
    End Sub

    Public Shared Sub Main(ByVal args() As String)
        Using gateway As New SmsGateway(If(args.Length > 0, args(0), "http://127.0.0.1:18025/"), If(args.Length > 1, args(1), "sms.log"))
            Console.WriteLine("SMS gateway stand-in listening; messages go to the log. Enter ends it.")
            Console.ReadLine()
        End Using
    End Sub
End Class
