' Stand-in for OpenPop.NET's Pop3Client (OpenPop is not served on NuGet): only the members sRetailor calls, done by MailKit's POP3 client.
Imports MailKit.Security

Namespace Global.OpenPop.Pop3

    Public Class Pop3Client
        Private ReadOnly client As New MailKit.Net.Pop3.Pop3Client()

        Public Sub Connect(ByVal hostname As String, ByVal port As Integer, ByVal useSsl As Boolean)
            client.Connect(hostname, port, If(useSsl, SecureSocketOptions.SslOnConnect, SecureSocketOptions.None))
        End Sub

        Public Sub Authenticate(ByVal username As String, ByVal password As String)
            client.Authenticate(username, password)
        End Sub

        Public Function GetMessageCount() As Integer
            Return client.GetMessageCount()
        End Function

        ' OpenPop numbers messages from 1, MailKit from 0.
        Public Function GetMessage(ByVal messageNumber As Integer) As OpenPop.Mime.Message
            Return New OpenPop.Mime.Message(client.GetMessage(messageNumber - 1))
        End Function

        ' Logs out and closes the connection.
        Public Sub Dispose()
            If client.IsConnected Then client.Disconnect(True)
            client.Dispose()
        End Sub
    End Class

End Namespace
