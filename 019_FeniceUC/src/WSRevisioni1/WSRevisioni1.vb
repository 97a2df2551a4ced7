' A SOAP client for a remote service with four operations (GetRevisioni, GetNotizie,
' GetAbilitazioni, GetVersioneDupliche), each sending one string and returning a DataSet. Each
' operation comes in a blocking form that calls Invoke and casts the first result, and an async
' form that calls InvokeAsync with a callback created on first use. That callback copies the base
' completion data into a typed event-args class and raises the matching event only when handlers
' are attached. The Url and UseDefaultCredentials properties shadow the base ones and share a
' flag, so default credentials that were switched on automatically for a local address are
' switched off again when Url moves to a remote one. The typed event args keep the raw result
' array, and reading Result rethrows any error or cancellation first.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace WSRevisioni1
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://webservicealapagwin/")>  _
    Partial Public Class Service
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback for async GetRevisioni calls; stays Nothing until the first async
        ''' call, then is reused for every later one.
        ''' </summary>
        Private GetRevisioniOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same lazily built callback, used by the GetNotizie async calls.
        ''' </summary>
        Private GetNotizieOperationCompleted As System.Threading.SendOrPostCallback
        
        Private GetAbilitazioniOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Callback field for GetVersioneDupliche; the four callback fields are independent, so
        ''' each operation builds its own on first use.
        ''' </summary>
        Private GetVersioneDuplicheOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only when the constructor turned default credentials on by itself; any caller
        ''' assignment sets it True, and from then on a Url change never touches the credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        '''<remarks/>
        Public Sub New()
            MyBase.New
            ' The configured address goes through the shadowing Url setter below rather than
            ' straight to the base property.
            Me.Url = My.MySettings.Default.FeniceUC_WSRevisioni1_Service
            ' A localhost address on a port of 1024 or higher gets default credentials; the flag
            ' is cleared afterwards because assigning UseDefaultCredentials through the shadowing
            ' setter has just set it True.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' Any other address counts as explicit, so later Url changes leave the credentials
                ' as they are.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Example: built with localhost on port 8080, credentials on and flag False;
                ' setting Url to a remote host then turns credentials off. A move from one local
                ' address to another keeps them, and so does any move after the caller has set
                ' credentials itself.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly so the flag stays False and the automatic
                    ' state is kept.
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
                ' Every assignment, even one that repeats the current value, marks the credentials
                ' as chosen by the caller.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        '''<remarks/>
        Public Event GetRevisioniCompleted As GetRevisioniCompletedEventHandler
        
        '''<remarks/>
        Public Event GetNotizieCompleted As GetNotizieCompletedEventHandler
        
        '''<remarks/>
        Public Event GetAbilitazioniCompleted As GetAbilitazioniCompletedEventHandler
        
        '''<remarks/>
        Public Event GetVersioneDuplicheCompleted As GetVersioneDuplicheCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservicealapagwin/GetRevisioni", RequestNamespace:="http://webservicealapagwin/", ResponseNamespace:="http://webservicealapagwin/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetRevisioni(ByVal stringa As String) As System.Data.DataSet
            ' Blocks until the response arrives; the return value is the first element of the
            ' results array, and SOAP faults or transport errors surface here as exceptions from
            ' Invoke.
            Dim results() As Object = Me.Invoke("GetRevisioni", New Object() {stringa})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetRevisioniAsync(ByVal stringa As String)
            ' Starts the call with no user state, so the completion handler cannot tell concurrent
            ' calls of this overload apart.
            Me.GetRevisioniAsync(stringa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetRevisioniAsync(ByVal stringa As String, ByVal userState As Object)
            ' Built once and then reused, so repeated async calls do not allocate new delegates.
            If (Me.GetRevisioniOperationCompleted Is Nothing) Then
                Me.GetRevisioniOperationCompleted = AddressOf Me.OnGetRevisioniOperationCompleted
            End If
            ' The base class runs the callback when the call finishes, posting it through the
            ' synchronization context that was current when this method was called.
            Me.InvokeAsync("GetRevisioni", New Object() {stringa}, Me.GetRevisioniOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetRevisioniOperationCompleted(ByVal arg As Object)
            ' GetRevisioniCompletedEvent is the backing field Visual Basic creates for the event;
            ' with no handlers attached, the result is dropped and no args object is built.
            If (Not (Me.GetRevisioniCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes InvokeCompletedEventArgs here, so the cast holds for
                ' calls started by this class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, error, cancellation and user state are handed over unchanged; nothing
                ' is unpacked until the handler reads Result.
                RaiseEvent GetRevisioniCompleted(Me, New GetRevisioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservicealapagwin/GetNotizie", RequestNamespace:="http://webservicealapagwin/", ResponseNamespace:="http://webservicealapagwin/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetNotizie(ByVal stringa As String) As System.Data.DataSet
            ' Same request and response shape as GetRevisioni; only the operation name and SOAP
            ' action differ.
            Dim results() As Object = Me.Invoke("GetNotizie", New Object() {stringa})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetNotizieAsync(ByVal stringa As String)
            Me.GetNotizieAsync(stringa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetNotizieAsync(ByVal stringa As String, ByVal userState As Object)
            If (Me.GetNotizieOperationCompleted Is Nothing) Then
                Me.GetNotizieOperationCompleted = AddressOf Me.OnGetNotizieOperationCompleted
            End If
            ' The user state passed here comes back in the event args, so handlers can match each
            ' completion to its call.
            Me.InvokeAsync("GetNotizie", New Object() {stringa}, Me.GetNotizieOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetNotizieOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetNotizieCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised on the posted callback; a handler that throws propagates out of that
                ' callback.
                RaiseEvent GetNotizieCompleted(Me, New GetNotizieCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservicealapagwin/GetAbilitazioni", RequestNamespace:="http://webservicealapagwin/", ResponseNamespace:="http://webservicealapagwin/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetAbilitazioni(ByVal stringa As String) As System.Data.DataSet
            ' Casting with CType lets a Nothing result come back as Nothing; a result of any other
            ' type throws an InvalidCastException.
            Dim results() As Object = Me.Invoke("GetAbilitazioni", New Object() {stringa})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetAbilitazioniAsync(ByVal stringa As String)
            Me.GetAbilitazioniAsync(stringa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetAbilitazioniAsync(ByVal stringa As String, ByVal userState As Object)
            If (Me.GetAbilitazioniOperationCompleted Is Nothing) Then
                Me.GetAbilitazioniOperationCompleted = AddressOf Me.OnGetAbilitazioniOperationCompleted
            End If
            ' Shares the base class's table of pending calls with the other operations, so
            ' cancelling by user state works across all four.
            Me.InvokeAsync("GetAbilitazioni", New Object() {stringa}, Me.GetAbilitazioniOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetAbilitazioniOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetAbilitazioniCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetAbilitazioniCompleted(Me, New GetAbilitazioniCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://webservicealapagwin/GetVersioneDupliche", RequestNamespace:="http://webservicealapagwin/", ResponseNamespace:="http://webservicealapagwin/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function GetVersioneDupliche(ByVal stringa As String) As System.Data.DataSet
            ' Synchronous call; on a UI thread it blocks until the service answers or the timeout
            ' set on the base class expires.
            Dim results() As Object = Me.Invoke("GetVersioneDupliche", New Object() {stringa})
            Return CType(results(0),System.Data.DataSet)
        End Function
        
        '''<remarks/>
        Public Overloads Sub GetVersioneDuplicheAsync(ByVal stringa As String)
            Me.GetVersioneDuplicheAsync(stringa, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub GetVersioneDuplicheAsync(ByVal stringa As String, ByVal userState As Object)
            If (Me.GetVersioneDuplicheOperationCompleted Is Nothing) Then
                Me.GetVersioneDuplicheOperationCompleted = AddressOf Me.OnGetVersioneDuplicheOperationCompleted
            End If
            ' Any errors are reported through the completed event's Error, not thrown from this
            ' method.
            Me.InvokeAsync("GetVersioneDupliche", New Object() {stringa}, Me.GetVersioneDuplicheOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetVersioneDuplicheOperationCompleted(ByVal arg As Object)
            If (Not (Me.GetVersioneDuplicheCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised even for failed or cancelled calls, so handlers should check Error and
                ' Cancelled before reading Result.
                RaiseEvent GetVersioneDuplicheCompleted(Me, New GetVersioneDuplicheCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels the pending async call started with the same user state; its completed event
            ' then reports Cancelled, and reading Result throws.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether an address counts as a local service for the credential rule in the
        ''' constructor and the Url setter.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing or the String.Empty instance returns False; the second test compares
            ' references, so another empty string instance reaches the Uri constructor.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' Relative or malformed addresses make the Uri constructor throw, and the exception
            ' propagates out of the constructor or the Url setter.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetRevisioniCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        ''' <summary>
        ''' Holds the array exactly as the base class delivered it; for a failed call it may not
        ''' contain a usable result.
        ''' </summary>
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class stores the error, the cancellation flag and the user state that
            ' Result checks before returning.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                ' Throws a TargetInvocationException wrapping Error when the call failed, or an
                ' InvalidOperationException when it was cancelled, before the array is indexed.
                Me.RaiseExceptionIfNecessary
                ' Only the first element is returned; it is the operation's single return value.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetNotizieCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Same guard-then-cast sequence as the other Result properties.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetAbilitazioniCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' Reading Result repeatedly rethrows the same stored error each time.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class GetVersioneDuplicheCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        '''<remarks/>
        Public ReadOnly Property Result() As System.Data.DataSet
            Get
                Me.RaiseExceptionIfNecessary
                ' After a successful call, yields the DataSet returned by GetVersioneDupliche.
                Return CType(Me.results(0),System.Data.DataSet)
            End Get
        End Property
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GetRevisioniCompletedEventHandler(ByVal sender As Object, ByVal e As GetRevisioniCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GetNotizieCompletedEventHandler(ByVal sender As Object, ByVal e As GetNotizieCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GetAbilitazioniCompletedEventHandler(ByVal sender As Object, ByVal e As GetAbilitazioniCompletedEventArgs)
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9032.0")>  _
    Public Delegate Sub GetVersioneDuplicheCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersioneDuplicheCompletedEventArgs)
    
End Namespace
