' Stand-in for OpenPop.NET's Message, MessageHeader and MessagePart: only the members sRetailor calls, over a MimeKit message.
Imports MimeKit

Namespace Global.OpenPop.Mime

    Public Class Message
        Private ReadOnly mime As MimeMessage
        Public ReadOnly Property Headers As MessageHeader

        Public Sub New(ByVal mimeMessage As MimeMessage)
            mime = mimeMessage
            Headers = New MessageHeader(mimeMessage.Subject)
        End Sub

        ' The first text/plain part of the message, or Nothing when it has none.
        Public Function FindFirstPlainTextVersion() As MessagePart
            For Each part As MimeEntity In mime.BodyParts
                Dim text As TextPart = TryCast(part, TextPart)
                If text IsNot Nothing AndAlso text.IsPlain Then Return New MessagePart(text)
            Next
            Return Nothing
        End Function
    End Class

    Public Class MessageHeader
        Public ReadOnly Property Subject As String

        Public Sub New(ByVal subjectText As String)
            Subject = subjectText
        End Sub
    End Class

    Public Class MessagePart
        Private ReadOnly part As TextPart

        Public Sub New(ByVal textPart As TextPart)
            part = textPart
        End Sub

        Public Function GetBodyAsText() As String
            Return part.Text
        End Function
    End Class

End Namespace
