Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace KuranByRGXMLV1
    
    ''' <summary>
    ''' This is a SOAP client proxy. Every service operation comes in three forms: blocking,
    ''' Begin/End, and event-based Async. It also adds a rule that switches default credentials on
    ''' automatically for localhost addresses.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="KuranByRGXMLV1Soap", [Namespace]:="RGKuranXML-03-4")>  _
    Public Class KuranByRGXMLV1
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each of these eight completion delegates stays Nothing until its operation's Async
        ''' method first runs. After that, the one cached instance is handed to InvokeAsync on every
        ''' later event-based call of that operation.
        ''' </summary>
        Private ActivationCodeMailSender_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is filled lazily by CreateMyActivationCode_v1Async and always points at
        ''' OnCreateMyActivationCode_v1OperationCompleted on this instance.
        ''' </summary>
        Private CreateMyActivationCode_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by ActivationCodeChecker_v1Async. It is never touched by the
        ''' blocking or Begin/End forms of that call.
        ''' </summary>
        Private ActivationCodeChecker_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by SonGuncellenenAyetler_v1Async on its first use.
        ''' </summary>
        Private SonGuncellenenAyetler_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by SonGuncellenmisAyetler_v1Async on its first use.
        ''' </summary>
        Private SonGuncellenmisAyetler_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by KonuAdedi_v1Async on its first use.
        ''' </summary>
        Private KonuAdedi_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by KonularXML_v1Async on its first use.
        ''' </summary>
        Private KonularXML_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' This delegate is cached by TerimlerXML_v1Async on its first use.
        ''' </summary>
        Private TerimlerXML_v1OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once credentials come from the caller rather than from the local-address rule.
        ''' While it is False, the Url setter may still undo the automatic default.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' The starting endpoint comes from application settings, so changing the setting moves
        ''' every new proxy. The constructor then fixes the credential mode once, from that starting
        ''' address alone.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Setting Url here goes through the shadowed setter below. At this point MyBase.Url is
            ' still unset, so the credential check there sees a non-local old address and changes
            ' nothing.
            Me.Url = My.MySettings.Default.KelimeKelimeKuranMeali_KuranByRGXMLV1_KuranByRGXMLV1
            ' The getter reads MyBase.Url back, so this tests the address that was actually
            ' stored. If the setting holds a malformed URL, the setter does not throw: its first
            ' test fails on the empty old address and short-circuits. The Uri parse inside this
            ' call throws instead, so construction fails here.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This assignment goes through the shadowed property, which marks the credentials
                ' as explicitly set. The next line must therefore reset the flag, or the Url
                ' setter would never switch them off again.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local starting address counts as an explicit choice, so later Url changes
                ' never touch UseDefaultCredentials.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Because this property uses Shadows rather than Overrides, code that sets Url through a
        ''' variable typed as the base protocol class skips this setter. The credential check then
        ''' does not run at all.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                ' No extra state is kept. The address lives only in the base class.
                Return MyBase.Url
            End Get
            Set
                ' The current MyBase.Url is tested before the new value is stored. This turns
                ' default credentials off only when three things are true: they were switched on
                ' automatically for a local address, the caller never set them, and the call is
                ' moving to a non-local address. Assigning first would compare the new URL with
                ' itself.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' The base property is written directly, not through Me.UseDefaultCredentials.
                    ' Going through Me would mark the choice explicit and stop the rule from ever
                    ' working again. For example, the old address is localhost on port 8080, the
                    ' flag is False, and the new address is on another host. All three tests pass,
                    ' so default credentials go off.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment happens whether or not the test passed. Reassigning the same
                ' local address leaves credentials on, because the third test then sees a local
                ' value and fails.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' This property uses Shadows for the same reason as Url. A write through a base-typed
        ''' reference reaches the base property directly and does not set the explicit flag.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                ' The getter reports the base value, whether it was set by the caller or by the
                ' local-address rule.
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                ' The base value is stored first. The flag set just after it is what separates a
                ' caller's choice from the automatic one.
                MyBase.UseDefaultCredentials = value
                ' Recording the caller's choice stops the Url setter from overriding it on later
                ' address changes.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' This event fires only for calls started with ActivationCodeMailSender_v1Async. Blocking
        ''' and Begin/End calls never raise it.
        ''' </summary>
        Public Event ActivationCodeMailSender_v1Completed As ActivationCodeMailSender_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event is raised through OnCreateMyActivationCode_v1OperationCompleted when an
        ''' event-based call finishes, fails or is cancelled.
        ''' </summary>
        Public Event CreateMyActivationCode_v1Completed As CreateMyActivationCode_v1CompletedEventHandler
        
        ''' <summary>
        ''' Handlers receive the Boolean from the checker call in e.Result, after first checking
        ''' e.Error and e.Cancelled.
        ''' </summary>
        Public Event ActivationCodeChecker_v1Completed As ActivationCodeChecker_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event is raised once for each SonGuncellenenAyetler_v1Async call, carrying the
        ''' returned XmlElement.
        ''' </summary>
        Public Event SonGuncellenenAyetler_v1Completed As SonGuncellenenAyetler_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event is raised once for each SonGuncellenmisAyetler_v1Async call, carrying the
        ''' returned XmlElement.
        ''' </summary>
        Public Event SonGuncellenmisAyetler_v1Completed As SonGuncellenmisAyetler_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event carries the Integer count from KonuAdedi_v1Async in e.Result.
        ''' </summary>
        Public Event KonuAdedi_v1Completed As KonuAdedi_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event carries the XmlElement from KonularXML_v1Async in e.Result.
        ''' </summary>
        Public Event KonularXML_v1Completed As KonularXML_v1CompletedEventHandler
        
        ''' <summary>
        ''' This event carries the XmlElement from TerimlerXML_v1Async in e.Result.
        ''' </summary>
        Public Event TerimlerXML_v1Completed As TerimlerXML_v1CompletedEventHandler
        
        ''' <summary>
        ''' The action and both namespaces must match the service's WSDL. The service needs them to
        ''' dispatch the call and to read back the wrapped response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/ActivationCodeMailSender_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationCodeMailSender_v1(ByVal fullName As String, ByVal email As String) As Boolean
            ' Invoke finds the SOAP method by this name on this class, and reads its attribute to
            ' build the request. The string must match the attributed method exactly, or the call
            ' fails at run time. Element 0 of the results holds the return value.
            Dim results() As Object = Me.Invoke("ActivationCodeMailSender_v1", New Object() {fullName, email})
            ' The blocking call returns only after the whole response is read. Any SOAP fault or
            ' transport error comes out of Invoke as an exception before this cast runs.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The argument array must keep the same order and count as the blocking call, since the
        ''' same attributed method describes the request.
        ''' </summary>
        Public Function BeginActivationCodeMailSender_v1(ByVal fullName As String, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            ' Begin/End calls are not tracked for CancelAsync. The IAsyncResult returned here must
            ' be passed to the matching End method to get the result or the exception.
            Return Me.BeginInvoke("ActivationCodeMailSender_v1", New Object() {fullName, email}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' Calling this blocks until the request completes, if it has not completed already.
        ''' </summary>
        Public Function EndActivationCodeMailSender_v1(ByVal asyncResult As System.IAsyncResult) As Boolean
            ' EndInvoke rethrows any SOAP or transport error from the call. Element 0 is the
            ' Boolean that the service returned.
            Dim results() As Object = Me.EndInvoke(asyncResult)
            ' The cast matches the Boolean return type of the attributed method of the same name.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState. Only one such stateless call should be
        ''' pending at a time, because a userState that is already in use is rejected.
        ''' </summary>
        Public Overloads Sub ActivationCodeMailSender_v1Async(ByVal fullName As String, ByVal email As String)
            ' Delegating to the three-argument overload keeps the delegate caching in one place.
            Me.ActivationCodeMailSender_v1Async(fullName, email, Nothing)
        End Sub
        
        Public Overloads Sub ActivationCodeMailSender_v1Async(ByVal fullName As String, ByVal email As String, ByVal userState As Object)
            ' The delegate is created once and reused by every later call of this operation.
            If (Me.ActivationCodeMailSender_v1OperationCompleted Is Nothing) Then
                ' AddressOf binds the delegate to this proxy instance, so the completion raises
                ' events on the same object that started the call.
                Me.ActivationCodeMailSender_v1OperationCompleted = AddressOf Me.OnActivationCodeMailSender_v1OperationCompleted
            End If
            ' InvokeAsync captures the current synchronization context. Completion is posted back
            ' to it, so on a Windows Forms thread the event runs on that UI thread. A userState
            ' that a pending call already uses is rejected.
            Me.InvokeAsync("ActivationCodeMailSender_v1", New Object() {fullName, email}, Me.ActivationCodeMailSender_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This runs on the context captured when the call started. arg is the
        ''' InvokeCompletedEventArgs that the base class built, and it is typed Object only because
        ''' of the SendOrPostCallback signature.
        ''' </summary>
        Private Sub OnActivationCodeMailSender_v1OperationCompleted(ByVal arg As Object)
            ' ActivationCodeMailSender_v1CompletedEvent is the hidden backing field of the event.
            ' When no handler is attached, the completion is dropped and any error in it goes
            ' unseen.
            If (Not (Me.ActivationCodeMailSender_v1CompletedEvent) Is Nothing) Then
                ' The cast cannot fail for completions routed through InvokeAsync above, because
                ' this method is only reachable through that cached delegate.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The error and the cancelled flag are passed along rather than thrown here, so
                ' handlers must check them before reading Result.
                RaiseEvent ActivationCodeMailSender_v1Completed(Me, New ActivationCodeMailSender_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute follows the same action and namespace pattern as the mail call. Only the
        ''' operation name in the action differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/CreateMyActivationCode_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CreateMyActivationCode_v1(ByVal fullName As String, ByVal email As String) As String
            ' The service returns the generated code as a string. The same fullName and email pair
            ' is sent as in the mail call.
            Dim results() As Object = Me.Invoke("CreateMyActivationCode_v1", New Object() {fullName, email})
            ' A Nothing result stays Nothing through this String cast rather than throwing, so
            ' callers should check for it.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This starts the code-creation call without blocking. The result is read only through
        ''' EndCreateMyActivationCode_v1.
        ''' </summary>
        Public Function BeginCreateMyActivationCode_v1(ByVal fullName As String, ByVal email As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("CreateMyActivationCode_v1", New Object() {fullName, email}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This must receive the IAsyncResult from BeginCreateMyActivationCode_v1 on this same
        ''' proxy.
        ''' </summary>
        Public Function EndCreateMyActivationCode_v1(ByVal asyncResult As System.IAsyncResult) As String
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState to the overload below.
        ''' </summary>
        Public Overloads Sub CreateMyActivationCode_v1Async(ByVal fullName As String, ByVal email As String)
            Me.CreateMyActivationCode_v1Async(fullName, email, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached lazily on the first event-based call, then reused.
        ''' </summary>
        Public Overloads Sub CreateMyActivationCode_v1Async(ByVal fullName As String, ByVal email As String, ByVal userState As Object)
            If (Me.CreateMyActivationCode_v1OperationCompleted Is Nothing) Then
                Me.CreateMyActivationCode_v1OperationCompleted = AddressOf Me.OnCreateMyActivationCode_v1OperationCompleted
            End If
            ' The arguments are sent as fullName then email, the same order as the blocking form.
            Me.InvokeAsync("CreateMyActivationCode_v1", New Object() {fullName, email}, Me.CreateMyActivationCode_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion is raised as CreateMyActivationCode_v1Completed only when a handler is
        ''' attached.
        ''' </summary>
        Private Sub OnCreateMyActivationCode_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.CreateMyActivationCode_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Results array, error, cancelled flag and userState go unchanged into the
                ' typed event arguments.
                RaiseEvent CreateMyActivationCode_v1Completed(Me, New CreateMyActivationCode_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request elements follow the email, actCode order of the method below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/ActivationCodeChecker_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActivationCodeChecker_v1(ByVal email As String, ByVal actCode As String) As Boolean
            ' The arguments go in email, actCode order, the reverse of the other calls that take a
            ' code. Swapping them would send each value under the wrong element name.
            Dim results() As Object = Me.Invoke("ActivationCodeChecker_v1", New Object() {email, actCode})
            ' The Boolean from element 0 is the checker's answer for this pair of email and code.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' The Begin form keeps the email, actCode order. Passing them the other way would silently
        ''' send each value under the other name.
        ''' </summary>
        Public Function BeginActivationCodeChecker_v1(ByVal email As String, ByVal actCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("ActivationCodeChecker_v1", New Object() {email, actCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke rethrows any failure. Otherwise element 0 is unboxed to Boolean.
        ''' </summary>
        Public Function EndActivationCodeChecker_v1(ByVal asyncResult As System.IAsyncResult) As Boolean
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub ActivationCodeChecker_v1Async(ByVal email As String, ByVal actCode As String)
            Me.ActivationCodeChecker_v1Async(email, actCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached once, then reused by every later checker call.
        ''' </summary>
        Public Overloads Sub ActivationCodeChecker_v1Async(ByVal email As String, ByVal actCode As String, ByVal userState As Object)
            If (Me.ActivationCodeChecker_v1OperationCompleted Is Nothing) Then
                Me.ActivationCodeChecker_v1OperationCompleted = AddressOf Me.OnActivationCodeChecker_v1OperationCompleted
            End If
            ' The argument order email, actCode matches the blocking and Begin forms.
            Me.InvokeAsync("ActivationCodeChecker_v1", New Object() {email, actCode}, Me.ActivationCodeChecker_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' When no handler is attached, a finished checker call is dropped without notice.
        ''' </summary>
        Private Sub OnActivationCodeChecker_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.ActivationCodeChecker_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers read e.Result only after checking e.Error and e.Cancelled, because
                ' Result rethrows.
                RaiseEvent ActivationCodeChecker_v1Completed(Me, New ActivationCodeChecker_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes one Integer and returns XML. It carries no activation code, unlike
        ''' SonGuncellenmisAyetler_v1.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/SonGuncellenenAyetler_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SonGuncellenenAyetler_v1(ByVal son_guncelleme_no As Integer) As System.Xml.XmlElement
            ' The XML is returned as a raw XmlElement. Parsing it is left to the caller, and this
            ' client checks no schema.
            Dim results() As Object = Me.Invoke("SonGuncellenenAyetler_v1", New Object() {son_guncelleme_no})
            ' The returned element is whatever the service placed in the response. Its shape is
            ' checked by nothing here.
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' The Begin form sends the single Integer, boxed into the argument array.
        ''' </summary>
        Public Function BeginSonGuncellenenAyetler_v1(ByVal son_guncelleme_no As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SonGuncellenenAyetler_v1", New Object() {son_guncelleme_no}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The End form returns the same XmlElement that the blocking call would return.
        ''' </summary>
        Public Function EndSonGuncellenenAyetler_v1(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlElement
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub SonGuncellenenAyetler_v1Async(ByVal son_guncelleme_no As Integer)
            Me.SonGuncellenenAyetler_v1Async(son_guncelleme_no, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created once and then shared by later calls.
        ''' </summary>
        Public Overloads Sub SonGuncellenenAyetler_v1Async(ByVal son_guncelleme_no As Integer, ByVal userState As Object)
            If (Me.SonGuncellenenAyetler_v1OperationCompleted Is Nothing) Then
                Me.SonGuncellenenAyetler_v1OperationCompleted = AddressOf Me.OnSonGuncellenenAyetler_v1OperationCompleted
            End If
            ' son_guncelleme_no is boxed into the one-element argument array.
            Me.InvokeAsync("SonGuncellenenAyetler_v1", New Object() {son_guncelleme_no}, Me.SonGuncellenenAyetler_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The typed event is raised only when at least one handler is attached.
        ''' </summary>
        Private Sub OnSonGuncellenenAyetler_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SonGuncellenenAyetler_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results stays as the array from the base class. The XmlElement is unpacked later
                ' in the event arguments.
                RaiseEvent SonGuncellenenAyetler_v1Completed(Me, New SonGuncellenenAyetler_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation pairs an activation code with the same Integer that
        ''' SonGuncellenenAyetler_v1 takes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/SonGuncellenmisAyetler_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function SonGuncellenmisAyetler_v1(ByVal actCode As String, ByVal son_guncelleme_no As Integer) As System.Xml.XmlElement
            ' actCode is sent first, then the update number, matching the parameter order in the
            ' attribute-bound signature.
            Dim results() As Object = Me.Invoke("SonGuncellenmisAyetler_v1", New Object() {actCode, son_guncelleme_no})
            ' The XmlElement from element 0 is returned without parsing.
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' The Begin form must keep actCode first, or the String and Integer land in the wrong
        ''' elements.
        ''' </summary>
        Public Function BeginSonGuncellenmisAyetler_v1(ByVal actCode As String, ByVal son_guncelleme_no As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("SonGuncellenmisAyetler_v1", New Object() {actCode, son_guncelleme_no}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' This must be called with the IAsyncResult from BeginSonGuncellenmisAyetler_v1.
        ''' </summary>
        Public Function EndSonGuncellenmisAyetler_v1(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlElement
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub SonGuncellenmisAyetler_v1Async(ByVal actCode As String, ByVal son_guncelleme_no As Integer)
            Me.SonGuncellenmisAyetler_v1Async(actCode, son_guncelleme_no, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is lazily created and cached for this operation.
        ''' </summary>
        Public Overloads Sub SonGuncellenmisAyetler_v1Async(ByVal actCode As String, ByVal son_guncelleme_no As Integer, ByVal userState As Object)
            If (Me.SonGuncellenmisAyetler_v1OperationCompleted Is Nothing) Then
                Me.SonGuncellenmisAyetler_v1OperationCompleted = AddressOf Me.OnSonGuncellenmisAyetler_v1OperationCompleted
            End If
            ' The arguments are sent as actCode then son_guncelleme_no, as in the other two forms.
            Me.InvokeAsync("SonGuncellenmisAyetler_v1", New Object() {actCode, son_guncelleme_no}, Me.SonGuncellenmisAyetler_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion is dropped if nobody subscribed to SonGuncellenmisAyetler_v1Completed.
        ''' </summary>
        Private Sub OnSonGuncellenmisAyetler_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.SonGuncellenmisAyetler_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed event arguments receive every part of invokeArgs unchanged.
                RaiseEvent SonGuncellenmisAyetler_v1Completed(Me, New SonGuncellenmisAyetler_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends only the activation code and expects an Integer back.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/KonuAdedi_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KonuAdedi_v1(ByVal actCode As String) As Integer
            Dim results() As Object = Me.Invoke("KonuAdedi_v1", New Object() {actCode})
            ' The count comes back as an Integer in element 0. CType unboxes it, so a differently
            ' typed result would throw InvalidCastException.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The Begin form takes the same single String argument.
        ''' </summary>
        Public Function BeginKonuAdedi_v1(ByVal actCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("KonuAdedi_v1", New Object() {actCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The Integer is unboxed from element 0 after EndInvoke has rethrown any failure.
        ''' </summary>
        Public Function EndKonuAdedi_v1(ByVal asyncResult As System.IAsyncResult) As Integer
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub KonuAdedi_v1Async(ByVal actCode As String)
            Me.KonuAdedi_v1Async(actCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached on the first event-based count request.
        ''' </summary>
        Public Overloads Sub KonuAdedi_v1Async(ByVal actCode As String, ByVal userState As Object)
            If (Me.KonuAdedi_v1OperationCompleted Is Nothing) Then
                Me.KonuAdedi_v1OperationCompleted = AddressOf Me.OnKonuAdedi_v1OperationCompleted
            End If
            ' actCode is the only element of the argument array.
            Me.InvokeAsync("KonuAdedi_v1", New Object() {actCode}, Me.KonuAdedi_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The count reaches subscribers of KonuAdedi_v1Completed only.
        ''' </summary>
        Private Sub OnKonuAdedi_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.KonuAdedi_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The count stays boxed inside Results until e.Result unboxes it.
                RaiseEvent KonuAdedi_v1Completed(Me, New KonuAdedi_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation takes one Integer, konuID, and returns XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/KonularXML_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function KonularXML_v1(ByVal konuID As Integer) As System.Xml.XmlElement
            ' konuID is the only argument. Unlike the other data calls, this request carries no
            ' activation code.
            Dim results() As Object = Me.Invoke("KonularXML_v1", New Object() {konuID})
            ' Element 0 is cast to XmlElement. A Nothing element passes through as Nothing.
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' The Begin form sends konuID alone, just as the blocking call does.
        ''' </summary>
        Public Function BeginKonularXML_v1(ByVal konuID As Integer, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("KonularXML_v1", New Object() {konuID}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' The End form unpacks the XmlElement exactly as the blocking form does.
        ''' </summary>
        Public Function EndKonularXML_v1(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlElement
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub KonularXML_v1Async(ByVal konuID As Integer)
            Me.KonularXML_v1Async(konuID, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is cached lazily, then reused.
        ''' </summary>
        Public Overloads Sub KonularXML_v1Async(ByVal konuID As Integer, ByVal userState As Object)
            If (Me.KonularXML_v1OperationCompleted Is Nothing) Then
                Me.KonularXML_v1OperationCompleted = AddressOf Me.OnKonularXML_v1OperationCompleted
            End If
            ' konuID is boxed as the one argument.
            Me.InvokeAsync("KonularXML_v1", New Object() {konuID}, Me.KonularXML_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Without a subscriber, the completion and any error in it are discarded.
        ''' </summary>
        Private Sub OnKonularXML_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.KonularXML_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed arguments wrap the raw results for KonularXML_v1Completed.
                RaiseEvent KonularXML_v1Completed(Me, New KonularXML_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' This operation sends the activation code and returns XML.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("RGKuranXML-03-4/TerimlerXML_v1", RequestNamespace:="RGKuranXML-03-4", ResponseNamespace:="RGKuranXML-03-4", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TerimlerXML_v1(ByVal actCode As String) As System.Xml.XmlElement
            ' Only the activation code is sent. The response is returned as the raw XmlElement.
            Dim results() As Object = Me.Invoke("TerimlerXML_v1", New Object() {actCode})
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' The Begin form sends the same single String argument.
        ''' </summary>
        Public Function BeginTerimlerXML_v1(ByVal actCode As String, ByVal callback As System.AsyncCallback, ByVal asyncState As Object) As System.IAsyncResult
            Return Me.BeginInvoke("TerimlerXML_v1", New Object() {actCode}, callback, asyncState)
        End Function
        
        ''' <summary>
        ''' EndInvoke rethrows any failure before element 0 is cast.
        ''' </summary>
        Public Function EndTerimlerXML_v1(ByVal asyncResult As System.IAsyncResult) As System.Xml.XmlElement
            Dim results() As Object = Me.EndInvoke(asyncResult)
            Return CType(results(0),System.Xml.XmlElement)
        End Function
        
        ''' <summary>
        ''' This overload forwards Nothing as the userState.
        ''' </summary>
        Public Overloads Sub TerimlerXML_v1Async(ByVal actCode As String)
            Me.TerimlerXML_v1Async(actCode, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is created on first use and cached.
        ''' </summary>
        Public Overloads Sub TerimlerXML_v1Async(ByVal actCode As String, ByVal userState As Object)
            If (Me.TerimlerXML_v1OperationCompleted Is Nothing) Then
                Me.TerimlerXML_v1OperationCompleted = AddressOf Me.OnTerimlerXML_v1OperationCompleted
            End If
            ' actCode is the only element sent.
            Me.InvokeAsync("TerimlerXML_v1", New Object() {actCode}, Me.TerimlerXML_v1OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The completion reaches TerimlerXML_v1Completed handlers only if any are attached.
        ''' </summary>
        Private Sub OnTerimlerXML_v1OperationCompleted(ByVal arg As Object)
            If (Not (Me.TerimlerXML_v1CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Every part of invokeArgs is forwarded into the typed event arguments.
                RaiseEvent TerimlerXML_v1Completed(Me, New TerimlerXML_v1CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels only the event-based call that was started with this same userState. Calls
        ''' started with Begin are unaffected.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' This only delegates to the base class. A cancelled call still completes through its
            ' On...OperationCompleted method, with Cancelled set to True.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' This decides whether an address counts as a local development server. The answer drives
        ''' both the constructor's default credentials and the Url setter's reset rule.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and an empty string both count as not local. This is what lets the
            ' constructor's first Url assignment pass the setter's test without parsing anything.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Parsing throws UriFormatException for a relative or malformed string. In the Url
            ' setter that happens only when the first two tests pass, and then before MyBase.Url
            ' changes.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' A True result makes the constructor turn on default credentials and arms the Url
                ' setter's reset rule.
                Return true
            End If
            ' Every other host, or a port below 1024, falls through to False.
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' These are the completion arguments for the event-based mail call. Result exposes the Boolean
    ''' that the service returned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationCodeMailSender_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' This array is filled by the constructor and read again on every Result access.
        ''' </summary>
        Private results() As Object
        
        ''' <summary>
        ''' Only code in this assembly can construct these arguments. The results array is stored as
        ''' given, and element 0 holds the return value.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, cancelled flag and userState that
            ' RaiseExceptionIfNecessary and handlers read.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Boolean
            Get
                ' This throws if the call failed or was cancelled, so reading Result is only valid
                ' after checking Error and Cancelled.
                Me.RaiseExceptionIfNecessary
                ' Element 0 is unboxed on each read. Nothing is cached apart from the array.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for ActivationCodeMailSender_v1Completed. sender is the proxy
    ''' instance that raised the event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub ActivationCodeMailSender_v1CompletedEventHandler(ByVal sender As Object, ByVal e As ActivationCodeMailSender_v1CompletedEventArgs)
    
    ''' <summary>
    ''' This is the handler signature for CreateMyActivationCode_v1Completed. sender is the raising
    ''' proxy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub CreateMyActivationCode_v1CompletedEventHandler(ByVal sender As Object, ByVal e As CreateMyActivationCode_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments carry the String from CreateMyActivationCode_v1Async, unpacked
    ''' from element 0 of the results array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class CreateMyActivationCode_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The constructor is Friend, so only the proxy in this assembly creates these arguments.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This throws the stored error, or reports cancellation, before any cast is attempted.
        ''' </summary>
        Public ReadOnly Property Result() As String
            Get
                Me.RaiseExceptionIfNecessary
                ' A Nothing element gives Nothing here rather than an exception.
                Return CType(Me.results(0),String)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for ActivationCodeChecker_v1Completed. sender is the raising
    ''' proxy.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub ActivationCodeChecker_v1CompletedEventHandler(ByVal sender As Object, ByVal e As ActivationCodeChecker_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments carry the checker's Boolean answer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class ActivationCodeChecker_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The arguments are built only by OnActivationCodeChecker_v1OperationCompleted.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Reading Result after a failed or cancelled call throws instead of returning False.
        ''' </summary>
        Public ReadOnly Property Result() As Boolean
            Get
                Me.RaiseExceptionIfNecessary
                ' The Boolean is unboxed from the stored array on each read.
                Return CType(Me.results(0),Boolean)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for SonGuncellenenAyetler_v1Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub SonGuncellenenAyetler_v1CompletedEventHandler(ByVal sender As Object, ByVal e As SonGuncellenenAyetler_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments wrap the XmlElement returned for SonGuncellenenAyetler_v1Async.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SonGuncellenenAyetler_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' The array is kept as given, together with the base-class completion state.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Each read returns the same element from the stored array, so changes made by one handler
        ''' are visible to the next.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlElement
            Get
                ' This rethrows the stored error before the element is touched.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlElement)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for SonGuncellenmisAyetler_v1Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub SonGuncellenmisAyetler_v1CompletedEventHandler(ByVal sender As Object, ByVal e As SonGuncellenmisAyetler_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments wrap the XmlElement returned for SonGuncellenmisAyetler_v1Async.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class SonGuncellenmisAyetler_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' Error and Cancelled are checked first by RaiseExceptionIfNecessary, then element 0 is
        ''' cast.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlElement
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlElement)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for KonuAdedi_v1Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub KonuAdedi_v1CompletedEventHandler(ByVal sender As Object, ByVal e As KonuAdedi_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments carry the Integer count for KonuAdedi_v1Async.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KonuAdedi_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' A failed or cancelled call throws here instead of returning a count.
        ''' </summary>
        Public ReadOnly Property Result() As Integer
            Get
                Me.RaiseExceptionIfNecessary
                ' The boxed Integer is unboxed from element 0.
                Return CType(Me.results(0),Integer)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for KonularXML_v1Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub KonularXML_v1CompletedEventHandler(ByVal sender As Object, ByVal e As KonularXML_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments wrap the XmlElement returned for KonularXML_v1Async.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class KonularXML_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' The element comes from the stored array after the completion state has been checked.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlElement
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlElement)
            End Get
        End Property
    End Class
    
    ''' <summary>
    ''' This is the handler signature for TerimlerXML_v1Completed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433")>  _
    Public Delegate Sub TerimlerXML_v1CompletedEventHandler(ByVal sender As Object, ByVal e As TerimlerXML_v1CompletedEventArgs)
    
    ''' <summary>
    ''' These completion arguments wrap the XmlElement returned for TerimlerXML_v1Async.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.1433"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class TerimlerXML_v1CompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        ''' <summary>
        ''' This throws on error or cancellation. Otherwise it returns element 0 as an XmlElement,
        ''' and a Nothing element stays Nothing.
        ''' </summary>
        Public ReadOnly Property Result() As System.Xml.XmlElement
            Get
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),System.Xml.XmlElement)
            End Get
        End Property
    End Class
    
End Namespace
