Imports System.Web.Services.Protocols

Namespace sHotel
''' <summary>
''' No sender argument, so a handler attached to several downloads cannot tell them apart.
''' </summary>
Public Delegate Sub BytesDownloadedEventHandler(ByVal e As ByteArgs)
End Namespace
