' Wraps a SOAP web service with four operations (HelloWorld, FirstTime, ActivatePRIREVEL,
' SystemLoaded) behind typed methods on Service. Each operation has three parts. A blocking call
' passes the arguments to Invoke and casts element 0 of the returned array. An async overload pair
' caches a SendOrPostCallback and hands it to InvokeAsync. A private handler turns the completion
' data into a typed event. Each typed EventArgs class keeps the raw results array and throws the
' stored error or cancellation when Result is read. The constructor loads the endpoint from
' application settings. Default credentials are switched on only for a localhost endpoint on a
' port of 1024 or above, unless the caller has set them explicitly.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.zalvoro.www

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
    Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Completion callbacks, one per operation, are created on the first async call and reused
        ''' for every later call of that operation.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private FirstTimeOperationCompleted As System.Threading.SendOrPostCallback

        Private ActivatePRIREVELOperationCompleted As System.Threading.SendOrPostCallback

        Private SystemLoadedOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' False only while UseDefaultCredentials still holds the value the constructor chose for a
        ''' local URL. Any assignment through the public property sets it to True, and after that
        ''' the Url setter never overrides the caller's choice.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter below, so the local-to-remote credential check
            ' also runs here.
            Me.Url = Global.solmetor.My.MySettings.Default.PRIREVEL_Time_Clock_com_zalvoro_www_Service
            ' Example: a URL with host localhost and port 8080 counts as local, so default
            ' credentials are switched on without being marked as the caller's choice.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows rather than Overrides, so the credential logic runs only when the object is used
        ''' through the Service type, not through a base-class reference.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears default credentials in only one case: the current URL is local, the
                ' constructor set the credentials implicitly, and the new URL is not local.
                ' Example: constructed with localhost:8080, then pointed at a remote host, the
                ' flag is turned off; if the caller had set it, it stays.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so this automatic change is not recorded
                    ' as an explicit choice.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The setter records that the caller chose the value, which stops the Url setter
                ' from resetting it later.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Raised from the private completion handlers, on the synchronization context captured by
        ''' InvokeAsync, and only when at least one handler is attached.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event FirstTimeCompleted As FirstTimeCompletedEventHandler

        Public Event ActivatePRIREVELCompleted As ActivatePRIREVELCompletedEventHandler

        Public Event SystemLoadedCompleted As SystemLoadedCompletedEventHandler

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' The operation takes no parameters, so an empty argument array is sent. Invoke
            ' returns the response values, and the return value is element 0.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub HelloWorldAsync()
            ' Passing Nothing as userState means this call cannot be told apart from others in the
            ' completed event, or cancelled individually.
            Me.HelloWorldAsync(Nothing)
        End Sub

        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' Lazy creation means the delegate is allocated once per proxy instance rather than on
            ' each call.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' userState comes back unchanged in the event args, and it is the key CancelAsync uses
            ' to find this call.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub

        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the backing delegate field VB declares implicitly for
            ' the event; checking it skips building event args when nobody is listening.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' InvokeAsync always completes with InvokeCompletedEventArgs, which carries
                ' Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FirstTime", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FirstTime(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String) As String
            ' The array order must match the service's parameter order exactly, because the
            ' wrapped document-literal call serializes the arguments by position against the
            ' method signature.
            Dim results() As Object = Me.Invoke("FirstTime", New Object() {sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub FirstTimeAsync(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String)
            Me.FirstTimeAsync(sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail, Nothing)
        End Sub

        Public Overloads Sub FirstTimeAsync(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.FirstTimeOperationCompleted Is Nothing) Then
                Me.FirstTimeOperationCompleted = AddressOf Me.OnFirstTimeOperationCompleted
            End If
            ' The same seven arguments as the blocking FirstTime call, in the same order, plus
            ' userState for matching and cancelling.
            Me.InvokeAsync("FirstTime", New Object() {sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail}, Me.FirstTimeOperationCompleted, userState)
        End Sub

        Private Sub OnFirstTimeOperationCompleted(ByVal arg As Object)
            If (Not (Me.FirstTimeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results may be Nothing when Error is set; the typed args defer the failure until
                ' Result is read.
                RaiseEvent FirstTimeCompleted(Me, New FirstTimeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActivatePRIREVEL", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivatePRIREVEL(ByVal sLicense As String, ByVal sEmail As String, ByVal sComp As String) As Boolean
            Dim results() As Object = Me.Invoke("ActivatePRIREVEL", New Object() {sLicense, sEmail, sComp})
            ' The response element is cast to Boolean; CType turns a Nothing element into False
            ' rather than throwing.
            Return CType(results(0),Boolean)
        End Function

        Public Overloads Sub ActivatePRIREVELAsync(ByVal sLicense As String, ByVal sEmail As String, ByVal sComp As String)
            Me.ActivatePRIREVELAsync(sLicense, sEmail, sComp, Nothing)
        End Sub

        Public Overloads Sub ActivatePRIREVELAsync(ByVal sLicense As String, ByVal sEmail As String, ByVal sComp As String, ByVal userState As Object)
            If (Me.ActivatePRIREVELOperationCompleted Is Nothing) Then
                Me.ActivatePRIREVELOperationCompleted = AddressOf Me.OnActivatePRIREVELOperationCompleted
            End If
            ' Only the three service arguments go in the array; userState stays local and is
            ' handed to InvokeAsync separately.
            Me.InvokeAsync("ActivatePRIREVEL", New Object() {sLicense, sEmail, sComp}, Me.ActivatePRIREVELOperationCompleted, userState)
        End Sub

        Private Sub OnActivatePRIREVELOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivatePRIREVELCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Subscribers read the Boolean outcome through
                ' ActivatePRIREVELCompletedEventArgs.Result.
                RaiseEvent ActivatePRIREVELCompleted(Me, New ActivatePRIREVELCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/SystemLoaded", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SystemLoaded(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String) As String
            ' Takes the same parameter list as FirstTime but sends a different SOAP action, so the
            ' service tells the two calls apart by operation name only.
            Dim results() As Object = Me.Invoke("SystemLoaded", New Object() {sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail})
            Return CType(results(0),String)
        End Function

        Public Overloads Sub SystemLoadedAsync(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String)
            Me.SystemLoadedAsync(sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail, Nothing)
        End Sub

        Public Overloads Sub SystemLoadedAsync(ByVal sComp As String, ByVal sLicense As String, ByVal lRec As Long, ByVal sFirstName As String, ByVal sLastName As String, ByVal sCompany As String, ByVal sEmail As String, ByVal userState As Object)
            If (Me.SystemLoadedOperationCompleted Is Nothing) Then
                Me.SystemLoadedOperationCompleted = AddressOf Me.OnSystemLoadedOperationCompleted
            End If
            ' Each operation has its own callback field, so several kinds of calls can be pending
            ' at once without their completions being mixed.
            Me.InvokeAsync("SystemLoaded", New Object() {sComp, sLicense, lRec, sFirstName, sLastName, sCompany, sEmail}, Me.SystemLoadedOperationCompleted, userState)
        End Sub

        Private Sub OnSystemLoadedOperationCompleted(ByVal arg As Object)
            If (Not (Me.SystemLoadedCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent SystemLoadedCompleted(Me, New SystemLoadedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Public entry point for cancelling a pending async call, found by the same userState
        ''' object passed to the Async overload. A call started with Nothing as state cannot be
        ''' targeted this way.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub

        ''' <summary>
        ''' Decides which endpoint counts as local. Null input returns False before parsing.
        ''' Otherwise the host must be localhost in any letter case and the port at least 1024.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' New Uri throws UriFormatException for a relative or malformed string, so the
            ' constructor and the Url setter fail on such input.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port falls back to the scheme default when none is written. A plain http localhost
            ' URL gives 80, so it is treated as not local; localhost:8080 gives True.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class

    ''' <summary>
    ''' Handler signature for HelloWorldCompleted; the typed args give access to the string result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

    ''' <summary>
    ''' Passes the async outcome to HelloWorldCompleted handlers. The error, cancel flag and
    ''' userState live in the base class, and the raw results array is kept here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class HelloWorldCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly, such as the proxy's completion handler, builds
        ''' these args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' Throws TargetInvocationException wrapping Error if the call failed, or
                ' InvalidOperationException if it was cancelled, so a bad results array is never
                ' read.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub FirstTimeCompletedEventHandler(ByVal sender As Object, ByVal e As FirstTimeCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class FirstTimeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Keeps the results array as InvokeAsync produced it; nothing is cast until Result is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' As with the other args classes, a failed or cancelled FirstTime call surfaces
                ' here, not when the event is raised.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub ActivatePRIREVELCompletedEventHandler(ByVal sender As Object, ByVal e As ActivatePRIREVELCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivatePRIREVELCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' Results holds one element on success: the Boolean returned by ActivatePRIREVEL.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As Boolean
            Get
                ' Reading Result inside a handler for a failed call throws, so handlers should
                ' check Error or Cancelled first.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0")>  _
    Public Delegate Sub SystemLoadedCompletedEventHandler(ByVal sender As Object, ByVal e As SystemLoadedCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.1586.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SystemLoadedCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        ''' <summary>
        ''' The stored array is shared with the completion data, not copied.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As String
            Get
                ' After the error check passes, element 0 is the string the service returned for
                ' SystemLoaded.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
End Namespace
