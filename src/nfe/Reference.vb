' Defines the XML-serializable data types exchanged with a web service, and the event-argument
' classes that carry the results of its asynchronous calls. VegRate, shevtchamsg and MyData are
' plain property bags. XmlSerializer maps their public properties to elements in the namespace
' named by each XmlTypeAttribute. Each CompletedEventArgs class receives the deserialized response
' as an Object array, along with any error, the cancel flag and the caller's state. Its Result
' property first rethrows a stored failure, then casts the first array slot to the operation's
' return type, so reading Result for a failed or cancelled call throws instead of returning a
' value.
Option Strict On
Option Explicit On


Namespace nfe
    
    ''' <summary>
    ''' The XmlType namespace ties this class to the service schema; XmlSerializer skips elements
    ''' from any other namespace, leaving those properties at their defaults. DebuggerStepThrough
    ''' makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.tallatec.example/")>  _
    Public Class VegRate
        
        ''' <summary>
        ''' ID and VegID are non-nullable Integers, so a missing element leaves them at 0, which
        ''' cannot be told apart from an explicit zero.
        ''' </summary>
        Private idField As Integer
        
        Private vegIDField As Integer
        
        ''' <summary>
        ''' A Unit of Nothing is omitted from the output, because this property has no IsNullable
        ''' setting; an absent element reads back as Nothing.
        ''' </summary>
        Private unitField As String
        
        ''' <summary>
        ''' A, B and C are Nullable so that each can be absent independently of the others and of
        ''' the non-nullable fields.
        ''' </summary>
        Private aField As Nullable(Of Decimal)
        
        Private bField As Nullable(Of Decimal)
        
        Private cField As Nullable(Of Decimal)
        
        Public Property ID() As Integer
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
        
        Public Property VegID() As Integer
            Get
                Return Me.vegIDField
            End Get
            Set
                Me.vegIDField = value
            End Set
        End Property
        
        Public Property Unit() As String
            Get
                Return Me.unitField
            End Get
            Set
                Me.unitField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable true, a Nothing value is written as an empty element marked xsi:nil, and
        ''' such an element reads back as Nothing rather than 0.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property A() As Nullable(Of Decimal)
            Get
                Return Me.aField
            End Get
            Set
                Me.aField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same nil handling as A: a Nothing B is sent as a present but nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property B() As Nullable(Of Decimal)
            Get
                Return Me.bField
            End Get
            Set
                Me.bField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same nil handling as A and B, so a receiver can get any mix of set and nil values across
        ''' the three.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
        Public Property C() As Nullable(Of Decimal)
            Get
                Return Me.cField
            End Get
            Set
                Me.cField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Property names, including the lowercase name, count and delSlot, are used verbatim as
    ''' element names, and XML names are case-sensitive, so renaming a property changes the XML it
    ''' expects.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.tallatec.example/")>  _
    Public Class shevtchamsg
        
        Private nameField As String
        
        ''' <summary>
        ''' ONo and count are Integers and default to 0 when their elements are missing.
        ''' </summary>
        Private oNoField As Integer
        
        Private countField As Integer
        
        Private delSlotField As String
        
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property ONo() As Integer
            Get
                Return Me.oNoField
            End Get
            Set
                Me.oNoField = value
            End Set
        End Property
        
        Public Property count() As Integer
            Get
                Return Me.countField
            End Get
            Set
                Me.countField = value
            End Set
        End Property
        
        Public Property delSlot() As String
            Get
                Return Me.delSlotField
            End Get
            Set
                Me.delSlotField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' As with shevtchamsg, each property name is the element name, so the casing of name, reg,
    ''' msgused and phoneNo must match the service.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.17929"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://ws.tallatec.example/")>  _
    Public Class MyData
        
        Private nameField As String
        
        Private regField As String
        
        ''' <summary>
        ''' msgused is an Integer and reads as 0 if the element is absent.
        ''' </summary>
        Private msgusedField As Integer
        
        ''' <summary>
        ''' phoneNo is kept as a String, so leading zeros or a plus sign survive serialization
        ''' unchanged.
        ''' </summary>
        Private phoneNoField As String
        
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
            End Set
        End Property
        
        Public Property reg() As String
            Get
                Return Me.regField
            End Get
            Set
                Me.regField = value
            End Set
        End Property
        
        Public Property msgused() As Integer
            Get
                Return Me.msgusedField
            End Get
            Set
                Me.msgusedField = value
            End Set
        End Property
        
        Public Property phoneNo() As String
            Get
                Return Me.phoneNoField
            End Get
            Set
                Me.phoneNoField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The base class keeps the error, cancelled flag and user state; this class only adds the raw
    ''' results array returned for HelloWorld.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the deserialized return values; only slot 0 is ever read.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only code in this assembly builds these args. The array
        ''' reference is stored as given, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException when the call was
                ' cancelled, or a TargetInvocationException wrapping Error when it failed. The
                ' cast below therefore runs only for successful calls.
                Me.RaiseExceptionIfNecessary
                ' For example, results = {"hi"} returns "hi". A Nothing or empty array raises
                ' NullReferenceException or IndexOutOfRangeException, and a non-String slot 0
                ' raises InvalidCastException.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same pattern as HelloWorld, but slot 0 holds a String array, which Result returns directly.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getZipcodeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                ' CType on an array is a reference conversion: a String() passes and Nothing gives
                ' Nothing, but an Object() holding strings fails with InvalidCastException.
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Same shape as getZipcode: one String array in slot 0, checked for failure before the cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getLandmarkCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a VegRate array. Even after a successful call, any element's A, B or C can be
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class lstVegRatesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As VegRate()
            Get
                Me.RaiseExceptionIfNecessary
                ' The returned array is the one held in results, so changing its elements changes
                ' what later Result reads return.
                Return CType(Me.results(0),VegRate())
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the single String returned by sendSMS, guarded by the same failure check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendSMSCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Identical to sendSMS except for the operation it belongs to; slot 0 must be a String.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendSMSGeneralCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a MyData object rather than a string, so callers read name, reg, msgused and
    ''' phoneNo from it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class OTPChachaniCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As MyData
            Get
                Me.RaiseExceptionIfNecessary
                ' The MyData instance in slot 0 is returned by reference, so edits made through
                ' Result are seen by every reader of these args.
                Return CType(Me.results(0),MyData)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the String result for pusthi, with the same check of Error and Cancelled before the
    ''' cast.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class pusthiCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Result is a single shevtchamsg, whose ONo and count may be 0 if the response omitted them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ShevtchiWinCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As shevtchamsg
            Get
                Me.RaiseExceptionIfNecessary
                ' A slot 0 holding another type, such as MyData, fails with InvalidCastException
                ' here.
                Return CType(Me.results(0),shevtchamsg)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the String result for sendSMSReg, guarded by the same failure check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.17929"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class sendSMSRegCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' As with the other String results, Nothing in slot 0 casts to Nothing without
                ' error, so a successful call can still yield Nothing.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
End Namespace
