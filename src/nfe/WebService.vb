Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace nfe
    
    ''' <summary>
    ''' Acts as a SOAP client for one remote service. Each operation has a blocking method that
    ''' calls Invoke and casts the first reply slot, and a pair of Async overloads that call
    ''' InvokeAsync and report back through a matching Completed event. On the async path, the
    ''' public Async method passes a callback delegate, kept in a private field, to the base class.
    ''' The base class then calls a private On...OperationCompleted handler, which repackages the
    ''' InvokeCompletedEventArgs and raises the event. The shadowed Url and UseDefaultCredentials
    ''' properties share a flag, so that default credentials switched on for a local endpoint are
    ''' dropped when the address moves to a non-local host, unless the caller chose credentials
    ''' directly. The class attributes make the debugger step over this code, and every operation
    ''' uses document/literal wrapped SOAP with the same request and response namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WebServiceSoap", [Namespace]:="http://ws.tallatec.example/")>  _
    Public Class WebService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these fields ties one operation to its own completion handler. Pairing a field
        ''' with the wrong handler would raise another operation's event with the wrong result type.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getZipcodeOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getLandmarkOperationCompleted As System.Threading.SendOrPostCallback
        
        Private lstVegRatesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendSMSOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendSMSGeneralOperationCompleted As System.Threading.SendOrPostCallback
        
        Private AdhikrutOperationCompleted As System.Threading.SendOrPostCallback
        
        Private saveGrahakOperationCompleted As System.Threading.SendOrPostCallback
        
        Private updateRegOperationCompleted As System.Threading.SendOrPostCallback
        
        Private OTPChachaniOperationCompleted As System.Threading.SendOrPostCallback
        
        Private pusthiOperationCompleted As System.Threading.SendOrPostCallback
        
        Private ShevtchiWinOperationCompleted As System.Threading.SendOrPostCallback
        
        Private sendSMSRegOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether the caller chose the credential setting. While false, the Url setter may
        ''' drop default credentials that were turned on only because the endpoint was local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' The endpoint comes from application settings, and the assignment goes through the
            ' shadowed Url setter. The first setter call sees no previous address and so leaves
            ' the credentials unchanged.
            Me.Url = Global.sRetailor.My.MySettings.Default.sRetailor_nfe_WebService
            ' For example, a setting with host localhost and port 8080 takes this branch and turns
            ' default credentials on. Port 80 on the same host, or any other host name, goes to
            ' the Else branch and leaves the credential setting as it was.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Setting UseDefaultCredentials through the shadowed property also sets the
                ' explicit flag, so the flag must be reset on the next line. Swapping these two
                ' lines would leave the flag true, and a later Url change would never clear the
                ' credentials.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' The constructor is the only place the flag is ever set to false. Once it is true
                ' here, the Url setter's test can never pass again for the life of this instance,
                ' so later address changes leave credentials untouched.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' A trace with the flag false: the old address has host localhost and port 8080, so it
        ''' counts as local, and the new address names a remote host. All three tests pass, and
        ''' default credentials are switched off before the new address is stored. If the new
        ''' address is also local, or the old one was not, credentials stay as they are.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' MyBase.Url is read before the assignment below, so this tests the address being
                ' replaced, not the new one. Moving the assignment above this check would compare
                ' the new address with itself.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writing through MyBase rather than Me keeps the explicit flag false. No path
                    ' in this setter sets credentials back to true, so moving back to a local
                    ' address later does not restore them.
                    MyBase.UseDefaultCredentials = false
                End If
                ' When the first two tests pass, a malformed new address throws in
                ' IsLocalFileSystemWebService before this line, and the old address is kept.
                ' Otherwise this class passes the string on without checking it.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property only to record that the caller made a choice. Reading it
        ''' returns the base value unchanged.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment counts as explicit, even one that keeps the current value. After
                ' it, Url changes no longer touch the credentials. The property is declared
                ' Shadows, so code that sets it through a SoapHttpClientProtocol reference skips
                ' this flag.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised once for each finished Async call of its operation,
        ''' whether it succeeded, failed or was cancelled, but only if a handler is attached when
        ''' the call completes.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler
        
        Public Event getZipcodeCompleted As getZipcodeCompletedEventHandler
        
        Public Event getLandmarkCompleted As getLandmarkCompletedEventHandler
        
        Public Event lstVegRatesCompleted As lstVegRatesCompletedEventHandler
        
        Public Event sendSMSCompleted As sendSMSCompletedEventHandler
        
        Public Event sendSMSGeneralCompleted As sendSMSGeneralCompletedEventHandler
        
        Public Event AdhikrutCompleted As AdhikrutCompletedEventHandler
        
        Public Event saveGrahakCompleted As saveGrahakCompletedEventHandler
        
        Public Event updateRegCompleted As updateRegCompletedEventHandler
        
        Public Event OTPChachaniCompleted As OTPChachaniCompletedEventHandler
        
        Public Event pusthiCompleted As pusthiCompletedEventHandler
        
        Public Event ShevtchiWinCompleted As ShevtchiWinCompletedEventHandler
        
        Public Event sendSMSRegCompleted As sendSMSRegCompletedEventHandler
        
        ''' <summary>
        ''' Under wrapped literal style, the arguments go out as child elements of one request
        ''' element named after the operation, and the reply is unwrapped the same way. Invoke
        ''' blocks the calling thread until the reply arrives. A SOAP fault surfaces as a
        ''' SoapException and a transport failure as a WebException.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/HelloWorld", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' An empty argument array means the operation takes no parameters. Invoke returns the
            ' return value at index 0.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' A reply with no return element gives Nothing here rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub HelloWorldAsync()
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' While one call is outstanding, another async call on this instance must use a different
        ''' userState. The base protocol rejects a second outstanding call with the same state
        ''' object. Passing Nothing avoids that clash, but such calls cannot be cancelled one by
        ''' one.
        ''' </summary>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The callback delegate is created on first use and reused, so repeated async calls do
            ' not allocate a new delegate each time.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' The completion callback runs on the synchronization context captured when this call
            ' starts. If a Windows Forms UI thread starts it, the event is raised on that thread.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the object the base class built for this call and runs on the context captured
        ''' when the call began. Its only job is to turn that object into the operation's own event
        ''' arguments.
        ''' </summary>
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' This tests the event's implicit backing field. With no handler attached, the result
            ' is dropped without being read, and any error it carries is never seen.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Errors are not thrown on this path. A fault or transport failure arrives in
                ' invokeArgs.Error and is passed on together with the raw Results array, so
                ' handlers need to check Error and Cancelled before using any result.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/getZipcode", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getZipcode() As String()
            Dim results() As Object = Me.Invoke("getZipcode", New Object(-1) {})
            ' If the service returns no array element, the cast yields Nothing, not an empty
            ' array. Callers must check for Nothing before enumerating.
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub getZipcodeAsync()
            Me.getZipcodeAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' This follows the same steps as HelloWorldAsync. The string array from the reply reaches
        ''' handlers through getZipcodeCompletedEventArgs, built from the raw Results array.
        ''' </summary>
        Public Overloads Sub getZipcodeAsync(ByVal userState As Object)
            If (Me.getZipcodeOperationCompleted Is Nothing) Then
                Me.getZipcodeOperationCompleted = AddressOf Me.OngetZipcodeOperationCompleted
            End If
            Me.InvokeAsync("getZipcode", New Object(-1) {}, Me.getZipcodeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This handler has the same shape as OnHelloWorldOperationCompleted. Only the event and
        ''' the event-args type differ from one operation to the next.
        ''' </summary>
        Private Sub OngetZipcodeOperationCompleted(ByVal arg As Object)
            If (Not (Me.getZipcodeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getZipcodeCompleted(Me, New getZipcodeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' zipCode is the only request element. Its value is sent as given, with no format check on
        ''' this side.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/getLandmark", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getLandmark(ByVal zipCode As String) As String()
            ' Invoke maps arguments to this method's parameters by position. The array order must
            ' match the signature, or values go out under the wrong element names.
            Dim results() As Object = Me.Invoke("getLandmark", New Object() {zipCode})
            Return CType(results(0),String())
        End Function
        
        Public Overloads Sub getLandmarkAsync(ByVal zipCode As String)
            Me.getLandmarkAsync(zipCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The argument array is built when this method is called, so assigning a new value to the
        ''' caller's variable afterwards does not change the queued request.
        ''' </summary>
        Public Overloads Sub getLandmarkAsync(ByVal zipCode As String, ByVal userState As Object)
            If (Me.getLandmarkOperationCompleted Is Nothing) Then
                Me.getLandmarkOperationCompleted = AddressOf Me.OngetLandmarkOperationCompleted
            End If
            Me.InvokeAsync("getLandmark", New Object() {zipCode}, Me.getLandmarkOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLandmarkOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLandmarkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLandmarkCompleted(Me, New getLandmarkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/lstVegRates", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function lstVegRates() As VegRate()
            Dim results() As Object = Me.Invoke("lstVegRates", New Object(-1) {})
            ' Each VegRate element in the reply is deserialized into the array. The array is
            ' Nothing when the reply has no list element at all.
            Return CType(results(0),VegRate())
        End Function
        
        Public Overloads Sub lstVegRatesAsync()
            Me.lstVegRatesAsync(Nothing)
        End Sub
        
        Public Overloads Sub lstVegRatesAsync(ByVal userState As Object)
            If (Me.lstVegRatesOperationCompleted Is Nothing) Then
                Me.lstVegRatesOperationCompleted = AddressOf Me.OnlstVegRatesOperationCompleted
            End If
            Me.InvokeAsync("lstVegRates", New Object(-1) {}, Me.lstVegRatesOperationCompleted, userState)
        End Sub
        
        Private Sub OnlstVegRatesOperationCompleted(ByVal arg As Object)
            If (Not (Me.lstVegRatesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent lstVegRatesCompleted(Me, New lstVegRatesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Both strings go out in the order phoneNo, then OTP. The reply is a single string,
        ''' returned as is with no parsing here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/sendSMS", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendSMS(ByVal phoneNo As String, ByVal OTP As String) As String
            Dim results() As Object = Me.Invoke("sendSMS", New Object() {phoneNo, OTP})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendSMSAsync(ByVal phoneNo As String, ByVal OTP As String)
            Me.sendSMSAsync(phoneNo, OTP, Nothing)
        End Sub
        
        Public Overloads Sub sendSMSAsync(ByVal phoneNo As String, ByVal OTP As String, ByVal userState As Object)
            If (Me.sendSMSOperationCompleted Is Nothing) Then
                Me.sendSMSOperationCompleted = AddressOf Me.OnsendSMSOperationCompleted
            End If
            ' The operation name passed to InvokeAsync makes the base class look up the parameters
            ' of the synchronous sendSMS method. The values in this array must therefore follow
            ' that method's parameter order.
            Me.InvokeAsync("sendSMS", New Object() {phoneNo, OTP}, Me.sendSMSOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendSMSOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendSMSCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendSMSCompleted(Me, New sendSMSCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Differs from sendSMS only in the second element, which carries message text rather than
        ''' OTP. Both return the service's string reply unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/sendSMSGeneral", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendSMSGeneral(ByVal phoneNo As String, ByVal message As String) As String
            Dim results() As Object = Me.Invoke("sendSMSGeneral", New Object() {phoneNo, message})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendSMSGeneralAsync(ByVal phoneNo As String, ByVal message As String)
            Me.sendSMSGeneralAsync(phoneNo, message, Nothing)
        End Sub
        
        Public Overloads Sub sendSMSGeneralAsync(ByVal phoneNo As String, ByVal message As String, ByVal userState As Object)
            If (Me.sendSMSGeneralOperationCompleted Is Nothing) Then
                Me.sendSMSGeneralOperationCompleted = AddressOf Me.OnsendSMSGeneralOperationCompleted
            End If
            Me.InvokeAsync("sendSMSGeneral", New Object() {phoneNo, message}, Me.sendSMSGeneralOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendSMSGeneralOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendSMSGeneralCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendSMSGeneralCompleted(Me, New sendSMSGeneralCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven values are sent in this fixed order: name, phoneNo, OTP, softWare, email, regNo,
        ''' Address. OTP is an Integer here and goes out as a numeric element, unlike the string OTP
        ''' of sendSMS.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/Adhikrut", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub Adhikrut(ByVal name As String, ByVal phoneNo As String, ByVal OTP As Integer, ByVal softWare As String, ByVal email As String, ByVal regNo As String, ByVal Address As String)
            ' This operation has no return value, so the result array from Invoke is ignored.
            Me.Invoke("Adhikrut", New Object() {name, phoneNo, OTP, softWare, email, regNo, Address})
        End Sub
        
        Public Overloads Sub AdhikrutAsync(ByVal name As String, ByVal phoneNo As String, ByVal OTP As Integer, ByVal softWare As String, ByVal email As String, ByVal regNo As String, ByVal Address As String)
            Me.AdhikrutAsync(name, phoneNo, OTP, softWare, email, regNo, Address, Nothing)
        End Sub
        
        Public Overloads Sub AdhikrutAsync(ByVal name As String, ByVal phoneNo As String, ByVal OTP As Integer, ByVal softWare As String, ByVal email As String, ByVal regNo As String, ByVal Address As String, ByVal userState As Object)
            If (Me.AdhikrutOperationCompleted Is Nothing) Then
                Me.AdhikrutOperationCompleted = AddressOf Me.OnAdhikrutOperationCompleted
            End If
            ' userState is not among the seven values sent. It is handed to InvokeAsync only to
            ' identify this call at completion or cancellation.
            Me.InvokeAsync("Adhikrut", New Object() {name, phoneNo, OTP, softWare, email, regNo, Address}, Me.AdhikrutOperationCompleted, userState)
        End Sub
        
        Private Sub OnAdhikrutOperationCompleted(ByVal arg As Object)
            If (Not (Me.AdhikrutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Operations without a return value report completion with plain
                ' AsyncCompletedEventArgs, which carry only the error, the cancel flag and the
                ' user state.
                RaiseEvent AdhikrutCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends five strings and returns nothing. Called this way, a failure is visible only as an
        ''' exception from Invoke.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/saveGrahak", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub saveGrahak(ByVal name As String, ByVal phoneNo As String, ByVal RPhoneNo As String, ByVal regNo As String, ByVal msg As String)
            Me.Invoke("saveGrahak", New Object() {name, phoneNo, RPhoneNo, regNo, msg})
        End Sub
        
        Public Overloads Sub saveGrahakAsync(ByVal name As String, ByVal phoneNo As String, ByVal RPhoneNo As String, ByVal regNo As String, ByVal msg As String)
            Me.saveGrahakAsync(name, phoneNo, RPhoneNo, regNo, msg, Nothing)
        End Sub
        
        Public Overloads Sub saveGrahakAsync(ByVal name As String, ByVal phoneNo As String, ByVal RPhoneNo As String, ByVal regNo As String, ByVal msg As String, ByVal userState As Object)
            If (Me.saveGrahakOperationCompleted Is Nothing) Then
                Me.saveGrahakOperationCompleted = AddressOf Me.OnsaveGrahakOperationCompleted
            End If
            Me.InvokeAsync("saveGrahak", New Object() {name, phoneNo, RPhoneNo, regNo, msg}, Me.saveGrahakOperationCompleted, userState)
        End Sub
        
        Private Sub OnsaveGrahakOperationCompleted(ByVal arg As Object)
            If (Not (Me.saveGrahakCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As with Adhikrut, the event carries no result. A handler learns of success only
                ' from Error being Nothing and Cancelled being false.
                RaiseEvent saveGrahakCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' totSMS is an Integer and goes out as a numeric element after regNo. Neither call form
        ''' returns anything.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/updateReg", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Sub updateReg(ByVal regNo As String, ByVal totSMS As Integer)
            Me.Invoke("updateReg", New Object() {regNo, totSMS})
        End Sub
        
        Public Overloads Sub updateRegAsync(ByVal regNo As String, ByVal totSMS As Integer)
            Me.updateRegAsync(regNo, totSMS, Nothing)
        End Sub
        
        Public Overloads Sub updateRegAsync(ByVal regNo As String, ByVal totSMS As Integer, ByVal userState As Object)
            If (Me.updateRegOperationCompleted Is Nothing) Then
                Me.updateRegOperationCompleted = AddressOf Me.OnupdateRegOperationCompleted
            End If
            Me.InvokeAsync("updateReg", New Object() {regNo, totSMS}, Me.updateRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnupdateRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.updateRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent updateRegCompleted(Me, New System.ComponentModel.AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the MyData object deserialized from the reply. If the reply lacks that element,
        ''' the result is Nothing, so callers need to test for it before reading any member.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/OTPChachani", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function OTPChachani(ByVal regNo As String) As MyData
            Dim results() As Object = Me.Invoke("OTPChachani", New Object() {regNo})
            Return CType(results(0),MyData)
        End Function
        
        Public Overloads Sub OTPChachaniAsync(ByVal regNo As String)
            Me.OTPChachaniAsync(regNo, Nothing)
        End Sub
        
        ''' <summary>
        ''' regNo is the only value sent. The MyData result reaches handlers through
        ''' OTPChachaniCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub OTPChachaniAsync(ByVal regNo As String, ByVal userState As Object)
            If (Me.OTPChachaniOperationCompleted Is Nothing) Then
                Me.OTPChachaniOperationCompleted = AddressOf Me.OnOTPChachaniOperationCompleted
            End If
            Me.InvokeAsync("OTPChachani", New Object() {regNo}, Me.OTPChachaniOperationCompleted, userState)
        End Sub
        
        Private Sub OnOTPChachaniOperationCompleted(ByVal arg As Object)
            If (Not (Me.OTPChachaniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent OTPChachaniCompleted(Me, New OTPChachaniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' ONo is a String here, while ShevtchiWin declares a parameter of the same name as an
        ''' Integer. The element type sent follows each method's declared parameter type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/pusthi", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function pusthi(ByVal ONo As String) As String
            Dim results() As Object = Me.Invoke("pusthi", New Object() {ONo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub pusthiAsync(ByVal ONo As String)
            Me.pusthiAsync(ONo, Nothing)
        End Sub
        
        Public Overloads Sub pusthiAsync(ByVal ONo As String, ByVal userState As Object)
            If (Me.pusthiOperationCompleted Is Nothing) Then
                Me.pusthiOperationCompleted = AddressOf Me.OnpusthiOperationCompleted
            End If
            Me.InvokeAsync("pusthi", New Object() {ONo}, Me.pusthiOperationCompleted, userState)
        End Sub
        
        Private Sub OnpusthiOperationCompleted(ByVal arg As Object)
            If (Not (Me.pusthiCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent pusthiCompleted(Me, New pusthiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends ONo as a numeric element. Returns the shevtchamsg object built from the reply, or
        ''' Nothing when the reply has no such element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/ShevtchiWin", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ShevtchiWin(ByVal ONo As Integer) As shevtchamsg
            Dim results() As Object = Me.Invoke("ShevtchiWin", New Object() {ONo})
            Return CType(results(0),shevtchamsg)
        End Function
        
        Public Overloads Sub ShevtchiWinAsync(ByVal ONo As Integer)
            Me.ShevtchiWinAsync(ONo, Nothing)
        End Sub
        
        Public Overloads Sub ShevtchiWinAsync(ByVal ONo As Integer, ByVal userState As Object)
            If (Me.ShevtchiWinOperationCompleted Is Nothing) Then
                Me.ShevtchiWinOperationCompleted = AddressOf Me.OnShevtchiWinOperationCompleted
            End If
            Me.InvokeAsync("ShevtchiWin", New Object() {ONo}, Me.ShevtchiWinOperationCompleted, userState)
        End Sub
        
        Private Sub OnShevtchiWinOperationCompleted(ByVal arg As Object)
            If (Not (Me.ShevtchiWinCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ShevtchiWinCompleted(Me, New ShevtchiWinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three strings are sent in the order phoneNo, message, regNo. Swapping message and regNo
        ''' would still compile, but each value would then go out under the other's element name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://ws.tallatec.example/sendSMSReg", RequestNamespace:="http://ws.tallatec.example/", ResponseNamespace:="http://ws.tallatec.example/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function sendSMSReg(ByVal phoneNo As String, ByVal message As String, ByVal regNo As String) As String
            Dim results() As Object = Me.Invoke("sendSMSReg", New Object() {phoneNo, message, regNo})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub sendSMSRegAsync(ByVal phoneNo As String, ByVal message As String, ByVal regNo As String)
            Me.sendSMSRegAsync(phoneNo, message, regNo, Nothing)
        End Sub
        
        Public Overloads Sub sendSMSRegAsync(ByVal phoneNo As String, ByVal message As String, ByVal regNo As String, ByVal userState As Object)
            If (Me.sendSMSRegOperationCompleted Is Nothing) Then
                Me.sendSMSRegOperationCompleted = AddressOf Me.OnsendSMSRegOperationCompleted
            End If
            Me.InvokeAsync("sendSMSReg", New Object() {phoneNo, message, regNo}, Me.sendSMSRegOperationCompleted, userState)
        End Sub
        
        Private Sub OnsendSMSRegOperationCompleted(ByVal arg As Object)
            If (Not (Me.sendSMSRegCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent sendSMSRegCompleted(Me, New sendSMSRegCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the outstanding call started with this same userState object. The
        ''' completion event is still raised, with Cancelled set to true.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as local for the credential rule: it must be an
        ''' absolute address whose host is localhost, in any letter case, on a port of 1024 or
        ''' above.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and empty are treated as "not local". This is what the Url setter sees for
            ' the base address before any address has been assigned.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed address makes the Uri constructor throw UriFormatException.
            ' That surfaces from the constructor or the Url setter, not as a false result.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
End Namespace
