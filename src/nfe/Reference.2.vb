' Declares one delegate per web-service operation, each giving the signature a handler must match
' to learn that an asynchronous call to that operation has finished. The delegates come in two
' shapes. In one, the second parameter is the plain AsyncCompletedEventArgs. In the other, it is
' an event-args type named after the operation.
Imports System.ComponentModel

Namespace nfe

    ''' <summary>
    ''' Takes the plain AsyncCompletedEventArgs, so a handler can read only Error, Cancelled and
    ''' UserState, and no operation result reaches it this way.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub AdhikrutCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    ''' <summary>
    ''' From here on, except where noted, the second parameter is an operation-specific args type,
    ''' so any result data must come from that type and not from the base class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub OTPChachaniCompletedEventHandler(ByVal sender As Object, ByVal e As OTPChachaniCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub ShevtchiWinCompletedEventHandler(ByVal sender As Object, ByVal e As ShevtchiWinCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getLandmarkCompletedEventHandler(ByVal sender As Object, ByVal e As getLandmarkCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub getZipcodeCompletedEventHandler(ByVal sender As Object, ByVal e As getZipcodeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub lstVegRatesCompletedEventHandler(ByVal sender As Object, ByVal e As lstVegRatesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub pusthiCompletedEventHandler(ByVal sender As Object, ByVal e As pusthiCompletedEventArgs)

    ''' <summary>
    ''' Like the Adhikrut handler, this one uses the plain base args, so its completion carries no
    ''' returned value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub saveGrahakCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub sendSMSCompletedEventHandler(ByVal sender As Object, ByVal e As sendSMSCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub sendSMSGeneralCompletedEventHandler(ByVal sender As Object, ByVal e As sendSMSGeneralCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub sendSMSRegCompletedEventHandler(ByVal sender As Object, ByVal e As sendSMSRegCompletedEventArgs)

    ''' <summary>
    ''' This is the third handler with plain args, and changing it to a typed args class would break
    ''' every handler method already written to this signature.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929")> _
    Public Delegate Sub updateRegCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

End Namespace
