' Client-side SOAP calls to a remote service for clients, applications and licences, built on
' SoapHttpClientProtocol so that the endpoint URL, credentials and timeouts come from the base
' class. For most operations there are four members that work together. A blocking function sends
' the arguments through Invoke and casts the first result. A short Async overload forwards to a
' longer one with a Nothing user state. The longer overload creates a per-operation callback
' delegate once and hands it to InvokeAsync. A private handler turns the finished call into a
' typed Completed event, raised only when a subscriber is attached.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.zalmevia.tecnodistribucion
    
    Partial Public Class DistribucionSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callback that InvokeAsync runs when a CogeClientesPorIdAplicacion call
        ''' finishes. In VB, Me.XxxEvent is the hidden delegate field behind event Xxx, and it is
        ''' Nothing while no handler is attached. In that case the result is dropped without
        ''' building any event args.
        ''' </summary>
        Private Sub OnCogeClientesPorIdAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeClientesPorIdAplicacionCompletedEvent) Is Nothing) Then
                ' InvokeAsync always passes an InvokeCompletedEventArgs here, so the cast holds.
                ' Any other argument type would raise InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded unchanged. A SOAP fault or
                ' transport failure therefore reaches subscribers through the Error property
                ' rather than being thrown on this thread.
                RaiseEvent CogeClientesPorIdAplicacionCompleted(Me, New CogeClientesPorIdAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style: the two parameters travel as child elements of a wrapper
        ''' element named after the operation, in the request namespace. The first string is sent as
        ''' the SOAPAction header. Changing any of these values changes what the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClientesPorIdAplicacionNombre", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClientesPorIdAplicacionNombre(ByVal iIdAplicacion As Integer, ByVal sNombre As String) As String
            ' Invoke looks up this method's serialization metadata by the name string, so the name
            ' must match the method name exactly. The array order must match the parameter order.
            ' A server fault is thrown here as a SoapException.
            Dim results() As Object = Me.Invoke("CogeClientesPorIdAplicacionNombre", New Object() {iIdAplicacion, sNombre})
            ' Element 0 holds the deserialized return value. A nil or absent result becomes
            ' Nothing rather than an empty string.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload. The caller receives Nothing as UserState in the completed event
        ''' args, so overlapping calls started through it cannot be told apart by state.
        ''' </summary>
        Public Overloads Sub CogeClientesPorIdAplicacionNombreAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String)
            Me.CogeClientesPorIdAplicacionNombreAsync(iIdAplicacion, sNombre, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. The result arrives later through
        ''' CogeClientesPorIdAplicacionNombreCompleted, not through a return value.
        ''' </summary>
        Public Overloads Sub CogeClientesPorIdAplicacionNombreAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal userState As Object)
            ' The delegate is built on the first asynchronous call and stored in a field, so later
            ' calls reuse the same callback instance instead of allocating a new one.
            If (Me.CogeClientesPorIdAplicacionNombreOperationCompleted Is Nothing) Then
                Me.CogeClientesPorIdAplicacionNombreOperationCompleted = AddressOf Me.OnCogeClientesPorIdAplicacionNombreOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted to the synchronization context
            ' captured when the call started, so in a UI application the Completed event fires on
            ' the thread that began the call.
            Me.InvokeAsync("CogeClientesPorIdAplicacionNombre", New Object() {iIdAplicacion, sNombre}, Me.CogeClientesPorIdAplicacionNombreOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same shape as the other completion handlers. Results(0) inside the event args carries
        ''' the String returned by the server.
        ''' </summary>
        Private Sub OnCogeClientesPorIdAplicacionNombreOperationCompleted(ByVal arg As Object)
            ' Skipping the raise when nobody subscribes means a finished call with no listener has
            ' no visible effect.
            If (Not (Me.CogeClientesPorIdAplicacionNombreCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeClientesPorIdAplicacionNombreCompleted(Me, New CogeClientesPorIdAplicacionNombreCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three wrapped parameters, serialized in the declared order: application id, name and
        ''' client id.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClientesPorIdAplicacionDeAlta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClientesPorIdAplicacionDeAlta(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iIdCliente As Integer) As String
            ' The object array must keep the same three-element order as the signature. Swapping
            ' the two integers would still compile but would send the values under the wrong
            ' element names.
            Dim results() As Object = Me.Invoke("CogeClientesPorIdAplicacionDeAlta", New Object() {iIdAplicacion, sNombre, iIdCliente})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState so that both overloads share a single code path.
        ''' </summary>
        Public Overloads Sub CogeClientesPorIdAplicacionDeAltaAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iIdCliente As Integer)
            Me.CogeClientesPorIdAplicacionDeAltaAsync(iIdAplicacion, sNombre, iIdCliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same lazy delegate pattern as the other operations, using this operation's own
        ''' completion field.
        ''' </summary>
        Public Overloads Sub CogeClientesPorIdAplicacionDeAltaAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iIdCliente As Integer, ByVal userState As Object)
            If (Me.CogeClientesPorIdAplicacionDeAltaOperationCompleted Is Nothing) Then
                Me.CogeClientesPorIdAplicacionDeAltaOperationCompleted = AddressOf Me.OnCogeClientesPorIdAplicacionDeAltaOperationCompleted
            End If
            ' The array here must stay in step with the synchronous
            ' CogeClientesPorIdAplicacionDeAlta signature, because the serialization mapping is
            ' taken from that method.
            Me.InvokeAsync("CogeClientesPorIdAplicacionDeAlta", New Object() {iIdAplicacion, sNombre, iIdCliente}, Me.CogeClientesPorIdAplicacionDeAltaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CogeClientesPorIdAplicacionDeAltaCompleted with the string result, the error or
        ''' the cancellation flag of the finished call.
        ''' </summary>
        Private Sub OnCogeClientesPorIdAplicacionDeAltaOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeClientesPorIdAplicacionDeAltaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeClientesPorIdAplicacionDeAltaCompleted(Me, New CogeClientesPorIdAplicacionDeAltaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-integer operation that returns a String, serialized like the others in wrapped
        ''' literal form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClienteAplicacionPorIdClienteAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClienteAplicacionPorIdClienteAplicacion(ByVal iIdClienteAplicacion As Integer) As String
            ' The one-element array carries iIdClienteAplicacion.
            Dim results() As Object = Me.Invoke("CogeClienteAplicacionPorIdClienteAplicacion", New Object() {iIdClienteAplicacion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Overload without state. Subscribers receive Nothing in UserState.
        ''' </summary>
        Public Overloads Sub CogeClienteAplicacionPorIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer)
            Me.CogeClienteAplicacionPorIdClienteAplicacionAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Delegate creation happens at most once per proxy instance for this operation.
        ''' </summary>
        Public Overloads Sub CogeClienteAplicacionPorIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeClienteAplicacionPorIdClienteAplicacionOperationCompleted Is Nothing) Then
                Me.CogeClienteAplicacionPorIdClienteAplicacionOperationCompleted = AddressOf Me.OnCogeClienteAplicacionPorIdClienteAplicacionOperationCompleted
            End If
            ' Asynchronous counterpart of CogeClienteAplicacionPorIdClienteAplicacion. The outcome
            ' is delivered only through the matching Completed event.
            Me.InvokeAsync("CogeClienteAplicacionPorIdClienteAplicacion", New Object() {iIdClienteAplicacion}, Me.CogeClienteAplicacionPorIdClienteAplicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the generic completion args into the operation-specific event args type.
        ''' </summary>
        Private Sub OnCogeClienteAplicacionPorIdClienteAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeClienteAplicacionPorIdClienteAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeClienteAplicacionPorIdClienteAplicacionCompleted(Me, New CogeClienteAplicacionPorIdClienteAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a string key. Because this parameter has no IsNullable setting, passing Nothing
        ''' leaves the element out of the request instead of sending an explicit nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeClientesPorNif", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeClientesPorNif(ByVal sNif As String) As String
            ' sNif is wrapped in a one-element array in parameter position 0.
            Dim results() As Object = Me.Invoke("CogeClientesPorNif", New Object() {sNif})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state.
        ''' </summary>
        Public Overloads Sub CogeClientesPorNifAsync(ByVal sNif As String)
            Me.CogeClientesPorNifAsync(sNif, Nothing)
        End Sub
        
        ''' <summary>
        ''' Reuses the stored callback after the first call. userState is handed back unchanged in
        ''' the completed event args.
        ''' </summary>
        Public Overloads Sub CogeClientesPorNifAsync(ByVal sNif As String, ByVal userState As Object)
            If (Me.CogeClientesPorNifOperationCompleted Is Nothing) Then
                Me.CogeClientesPorNifOperationCompleted = AddressOf Me.OnCogeClientesPorNifOperationCompleted
            End If
            ' Non-blocking call whose string result is read from the event args when the call
            ' completes.
            Me.InvokeAsync("CogeClientesPorNif", New Object() {sNif}, Me.CogeClientesPorNifOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CogeClientesPorNif, following the same check-then-raise pattern.
        ''' </summary>
        Private Sub OnCogeClientesPorNifOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeClientesPorNifCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeClientesPorNifCompleted(Me, New CogeClientesPorNifCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Integer client id in, String out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeAplicacionesPorCliente", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeAplicacionesPorCliente(ByVal iIdCliente As Integer) As String
            ' A one-element array with the client id.
            Dim results() As Object = Me.Invoke("CogeAplicacionesPorCliente", New Object() {iIdCliente})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Shorter overload that supplies Nothing as userState.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorClienteAsync(ByVal iIdCliente As Integer)
            Me.CogeAplicacionesPorClienteAsync(iIdCliente, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is filled on first use only.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorClienteAsync(ByVal iIdCliente As Integer, ByVal userState As Object)
            If (Me.CogeAplicacionesPorClienteOperationCompleted Is Nothing) Then
                Me.CogeAplicacionesPorClienteOperationCompleted = AddressOf Me.OnCogeAplicacionesPorClienteOperationCompleted
            End If
            ' Starts the call and returns immediately.
            Me.InvokeAsync("CogeAplicacionesPorCliente", New Object() {iIdCliente}, Me.CogeAplicacionesPorClienteOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the outcome of CogeAplicacionesPorCliente to its typed event.
        ''' </summary>
        Private Sub OnCogeAplicacionesPorClienteOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeAplicacionesPorClienteCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeAplicacionesPorClienteCompleted(Me, New CogeAplicacionesPorClienteCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks up by client-application id and returns the server's String response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeAplicacionesPorClienteAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeAplicacionesPorClienteAplicacion(ByVal iIdClienteAplicacion As Integer) As String
            ' The single integer argument goes in position 0.
            Dim results() As Object = Me.Invoke("CogeAplicacionesPorClienteAplicacion", New Object() {iIdClienteAplicacion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' State-less overload.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer)
            Me.CogeAplicacionesPorClienteAplicacionAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate setup followed by the asynchronous invoke.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeAplicacionesPorClienteAplicacionOperationCompleted Is Nothing) Then
                Me.CogeAplicacionesPorClienteAplicacionOperationCompleted = AddressOf Me.OnCogeAplicacionesPorClienteAplicacionOperationCompleted
            End If
            ' The operation name string must match CogeAplicacionesPorClienteAplicacion, or
            ' InvokeAsync cannot locate the metadata.
            Me.InvokeAsync("CogeAplicacionesPorClienteAplicacion", New Object() {iIdClienteAplicacion}, Me.CogeAplicacionesPorClienteAplicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CogeAplicacionesPorClienteAplicacionCompleted only when handlers exist.
        ''' </summary>
        Private Sub OnCogeAplicacionesPorClienteAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeAplicacionesPorClienteAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeAplicacionesPorClienteAplicacionCompleted(Me, New CogeAplicacionesPorClienteAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single string argument named baseDatos and returns a String.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeAplicacionesPorBBDD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeAplicacionesPorBBDD(ByVal baseDatos As String) As String
            ' As with the other string parameters, a Nothing baseDatos is omitted from the request
            ' body.
            Dim results() As Object = Me.Invoke("CogeAplicacionesPorBBDD", New Object() {baseDatos})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Delegates to the overload that takes state.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorBBDDAsync(ByVal baseDatos As String)
            Me.CogeAplicacionesPorBBDDAsync(baseDatos, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates the completion delegate once, then starts the call.
        ''' </summary>
        Public Overloads Sub CogeAplicacionesPorBBDDAsync(ByVal baseDatos As String, ByVal userState As Object)
            If (Me.CogeAplicacionesPorBBDDOperationCompleted Is Nothing) Then
                Me.CogeAplicacionesPorBBDDOperationCompleted = AddressOf Me.OnCogeAplicacionesPorBBDDOperationCompleted
            End If
            ' Non-blocking. The result is read from the event args.
            Me.InvokeAsync("CogeAplicacionesPorBBDD", New Object() {baseDatos}, Me.CogeAplicacionesPorBBDDOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CogeAplicacionesPorBBDD.
        ''' </summary>
        Private Sub OnCogeAplicacionesPorBBDDOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeAplicacionesPorBBDDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeAplicacionesPorBBDDCompleted(Me, New CogeAplicacionesPorBBDDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation here whose result is Boolean rather than String or Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/PedirLicenciaIdClienteAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function PedirLicenciaIdClienteAplicacion(ByVal iIdClienteAplicacion As Integer) As Boolean
            ' One integer argument, iIdClienteAplicacion.
            Dim results() As Object = Me.Invoke("PedirLicenciaIdClienteAplicacion", New Object() {iIdClienteAplicacion})
            ' Element 0 is cast to Boolean. With Option Strict Off, CType also accepts convertible
            ' values, although the serializer already yields a Boolean for this return type.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' State-less overload for the licence request.
        ''' </summary>
        Public Overloads Sub PedirLicenciaIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer)
            Me.PedirLicenciaIdClienteAplicacionAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazy callback pattern. The Boolean result reaches subscribers through the completed
        ''' event args.
        ''' </summary>
        Public Overloads Sub PedirLicenciaIdClienteAplicacionAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.PedirLicenciaIdClienteAplicacionOperationCompleted Is Nothing) Then
                Me.PedirLicenciaIdClienteAplicacionOperationCompleted = AddressOf Me.OnPedirLicenciaIdClienteAplicacionOperationCompleted
            End If
            ' Starts PedirLicenciaIdClienteAplicacion asynchronously.
            Me.InvokeAsync("PedirLicenciaIdClienteAplicacion", New Object() {iIdClienteAplicacion}, Me.PedirLicenciaIdClienteAplicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Wraps the Boolean-returning call's outcome in its typed event args.
        ''' </summary>
        Private Sub OnPedirLicenciaIdClienteAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.PedirLicenciaIdClienteAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent PedirLicenciaIdClienteAplicacionCompleted(Me, New PedirLicenciaIdClienteAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Integer application id in, String result out.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTablasInstalacionPorIdAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTablasInstalacionPorIdAplicacion(ByVal iIdAplicacion As Integer) As String
            ' The single argument is the application id.
            Dim results() As Object = Me.Invoke("CogeTablasInstalacionPorIdAplicacion", New Object() {iIdAplicacion})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passes Nothing for userState.
        ''' </summary>
        Public Overloads Sub CogeTablasInstalacionPorIdAplicacionAsync(ByVal iIdAplicacion As Integer)
            Me.CogeTablasInstalacionPorIdAplicacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores the callback on the first call for reuse.
        ''' </summary>
        Public Overloads Sub CogeTablasInstalacionPorIdAplicacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeTablasInstalacionPorIdAplicacionOperationCompleted Is Nothing) Then
                Me.CogeTablasInstalacionPorIdAplicacionOperationCompleted = AddressOf Me.OnCogeTablasInstalacionPorIdAplicacionOperationCompleted
            End If
            ' Begins the asynchronous request for CogeTablasInstalacionPorIdAplicacion.
            Me.InvokeAsync("CogeTablasInstalacionPorIdAplicacion", New Object() {iIdAplicacion}, Me.CogeTablasInstalacionPorIdAplicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for CogeTablasInstalacionPorIdAplicacion.
        ''' </summary>
        Private Sub OnCogeTablasInstalacionPorIdAplicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTablasInstalacionPorIdAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeTablasInstalacionPorIdAplicacionCompleted(Me, New CogeTablasInstalacionPorIdAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless operation. The wrapper element is sent with no children.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeLicenciasTipo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeLicenciasTipo() As String
            ' New Object(-1) {} declares an upper bound of -1, so the array has zero elements.
            ' That matches the empty parameter list.
            Dim results() As Object = Me.Invoke("CogeLicenciasTipo", New Object(-1) {})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Only a userState of Nothing is passed, since the operation takes no arguments.
        ''' </summary>
        Public Overloads Sub CogeLicenciasTipoAsync()
            Me.CogeLicenciasTipoAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Single-argument overload whose only input is the caller's state object.
        ''' </summary>
        Public Overloads Sub CogeLicenciasTipoAsync(ByVal userState As Object)
            If (Me.CogeLicenciasTipoOperationCompleted Is Nothing) Then
                Me.CogeLicenciasTipoOperationCompleted = AddressOf Me.OnCogeLicenciasTipoOperationCompleted
            End If
            ' Also sends an empty argument array, consistent with the synchronous form.
            Me.InvokeAsync("CogeLicenciasTipo", New Object(-1) {}, Me.CogeLicenciasTipoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises CogeLicenciasTipoCompleted with the string result or the error.
        ''' </summary>
        Private Sub OnCogeLicenciasTipoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeLicenciasTipoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeLicenciasTipoCompleted(Me, New CogeLicenciasTipoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Fifteen parameters. The four Nullable ones carry XmlElement IsNullable:=true, so a value
        ''' of Nothing is sent as an element marked xsi:nil rather than being left out. Returns an
        ''' Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaLicencias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaLicencias(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaVida As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaUltimoAcceso As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdIdentidad As System.Nullable(Of Integer)) As Integer
            ' The fifteen values must follow the exact signature order, from iIdLicencia through
            ' iIdIdentidad. Moving sIP and sPIN, for example, would swap their contents on the
            ' server side.
            Dim results() As Object = Me.Invoke("InsertaLicencias", New Object() {iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad})
            ' The Integer in element 0 is the server's return value.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' The asynchronous overloads omit the XmlElement attributes. InvokeAsync takes the
        ''' serialization mapping from the synchronous InsertaLicencias method by name, so the nil
        ''' handling still applies.
        ''' </summary>
        Public Overloads Sub InsertaLicenciasAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, ByVal dFechaVida As System.Nullable(Of Date), ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer))
            Me.InsertaLicenciasAsync(iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Sixteenth parameter is userState. The other fifteen are passed through in the same order
        ''' as the synchronous method.
        ''' </summary>
        Public Overloads Sub InsertaLicenciasAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, ByVal dFechaVida As System.Nullable(Of Date), ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.InsertaLicenciasOperationCompleted Is Nothing) Then
                Me.InsertaLicenciasOperationCompleted = AddressOf Me.OnInsertaLicenciasOperationCompleted
            End If
            ' The argument array mirrors the one in InsertaLicencias. Any change to the parameter
            ' list must be made in both places.
            Me.InvokeAsync("InsertaLicencias", New Object() {iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad}, Me.InsertaLicenciasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler. The Integer result is in the Results array of the event args.
        ''' </summary>
        Private Sub OnInsertaLicenciasOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaLicenciasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaLicenciasCompleted(Me, New InsertaLicenciasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same fifteen parameters, order and nullable mapping as InsertaLicencias, sent under the
        ''' ActualizaLicencia operation and SOAPAction. Returns an Integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaVida As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaUltimoAcceso As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdIdentidad As System.Nullable(Of Integer)) As Integer
            ' Array order matches the signature exactly, as the server reads values by element
            ' position within the wrapper.
            Dim results() As Object = Me.Invoke("ActualizaLicencia", New Object() {iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad})
            ' The Integer returned by the server is cast from element 0.
            Return CType(results(0),Integer)
        End Function
        
    End Class
    
End Namespace
