' Defines a handler and event data reporting a downloaded count.
Imports System.Web.Services.Protocols

Namespace sHotel
Public Delegate Sub BytesDownloadedEventHandler(ByVal e As ByteArgs)

Public Class ByteArgs
    Inherits EventArgs
    Public downloaded As Integer
End Class
End Namespace
