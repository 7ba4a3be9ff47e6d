' Client-side SOAP calls for a set of remote operations, each offered as a blocking function plus
' a pair of asynchronous subs and a private completion handler. A blocking function passes its
' arguments to the base class Invoke, which sends a wrapped literal document request in the
' tempuri.org namespace, waits for the reply and gives back an object array whose first element is
' returned. An async sub caches a completion delegate in a field for its operation on first use,
' then starts InvokeAsync. When the call ends, the handler repacks the base class's
' InvokeCompletedEventArgs into the operation's own event arguments and raises the matching
' Completed event. Apart from those cached delegates, these members keep no state, so concurrent
' async calls of one operation are told apart only by the userState passed in.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.zalmevia.tecnodistribucion
    
    Partial Public Class DistribucionSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync()
            ' Convenience overload that starts the call with Nothing as userState, so a Completed
            ' handler sees Nothing in UserState and cannot tell this call apart from other calls
            ' started the same way.
            Me.HelloWorldAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub HelloWorldAsync(ByVal userState As Object)
            ' The completion delegate is built only once, on the first async call, and then reused
            ' for every later call, so repeated calls do not allocate a new delegate each time.
            If (Me.HelloWorldOperationCompleted Is Nothing) Then
                Me.HelloWorldOperationCompleted = AddressOf Me.OnHelloWorldOperationCompleted
            End If
            ' An array declared with upper bound -1 has zero elements, so the request carries no
            ' parameters. InvokeAsync returns at once, and the cached delegate runs when the
            ' reply, a fault or a cancellation arrives.
            Me.InvokeAsync("HelloWorld", New Object(-1) {}, Me.HelloWorldOperationCompleted, userState)
        End Sub
        
        Private Sub OnHelloWorldOperationCompleted(ByVal arg As Object)
            ' HelloWorldCompletedEvent is the backing field Visual Basic creates for the
            ' HelloWorldCompleted event. It is Nothing when no handler is attached, in which case
            ' the result and any error are dropped without building event arguments.
            If (Not (Me.HelloWorldCompletedEvent) Is Nothing) Then
                ' The base class always passes an InvokeCompletedEventArgs here, which carries the
                ' result array, any exception, the cancelled flag and the caller's userState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The four values are copied in unchanged. Error is set when the call failed and
                ' Cancelled when it was cancelled, so a handler should check both before it reads
                ' the result.
                RaiseEvent HelloWorldCompleted(Me, New HelloWorldCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTodoModulos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTodoModulos() As String
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault or a
            ' transport failure surfaces as an exception here rather than as a return value. The
            ' name passed must match this method, because the base class uses it to find the
            ' SoapDocumentMethod settings on the method.
            Dim results() As Object = Me.Invoke("CogeTodoModulos", New Object(-1) {})
            ' The reply's return value sits at index 0 of the result array, and later elements
            ' would hold any out parameters. Here it is cast straight to String without a check.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeTodoModulosAsync()
            ' Starts CogeTodoModulos without a userState, so the completed event reports Nothing
            ' in UserState.
            Me.CogeTodoModulosAsync(Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeTodoModulosAsync(ByVal userState As Object)
            ' Same lazy caching as for the other operations. Each operation has its own delegate
            ' field, so one operation's completion never runs another operation's handler.
            If (Me.CogeTodoModulosOperationCompleted Is Nothing) Then
                Me.CogeTodoModulosOperationCompleted = AddressOf Me.OnCogeTodoModulosOperationCompleted
            End If
            ' The operation name string must match the blocking function's name exactly, because
            ' the base class looks up the serialization settings by that name.
            Me.InvokeAsync("CogeTodoModulos", New Object(-1) {}, Me.CogeTodoModulosOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTodoModulosOperationCompleted(ByVal arg As Object)
            ' Without subscribers to CogeTodoModulosCompleted, the reply is received but
            ' discarded, including any error it reports.
            If (Not (Me.CogeTodoModulosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The result array travels inside the event arguments, so a handler reads the same
                ' element 0 that the blocking function would return.
                RaiseEvent CogeTodoModulosCompleted(Me, New CogeTodoModulosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeModulosPorIdAplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeModulosPorIdAplicacion(ByVal iIdAplicacion As Integer) As String
            ' The integer is sent as a single child element of the wrapped request. The position
            ' in the array must follow the method's parameter order, because values are matched to
            ' parameters by position.
            Dim results() As Object = Me.Invoke("CogeModulosPorIdAplicacion", New Object() {iIdAplicacion})
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionAsync(ByVal iIdAplicacion As Integer)
            ' Forwards to the two-argument overload with Nothing as userState.
            Me.CogeModulosPorIdAplicacionAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' The delegate field for this operation is filled on first use and kept for the
            ' lifetime of the client object.
            If (Me.CogeModulosPorIdAplicacionOperationCompleted Is Nothing) Then
                Me.CogeModulosPorIdAplicacionOperationCompleted = AddressOf Me.OnCogeModulosPorIdAplicacionOperationCompleted
            End If
            ' Sends the same single-parameter array as the blocking function, so both paths
            ' produce identical requests for the same iIdAplicacion.
            Me.InvokeAsync("CogeModulosPorIdAplicacion", New Object() {iIdAplicacion}, Me.CogeModulosPorIdAplicacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeModulosPorIdAplicacionOperationCompleted(ByVal arg As Object)
            ' The check reads the event's backing field, which is Nothing until a handler is added
            ' with AddHandler or Handles.
            If (Not (Me.CogeModulosPorIdAplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through as the base class reported
                ' them. The handler decides what to do with a failed call.
                RaiseEvent CogeModulosPorIdAplicacionCompleted(Me, New CogeModulosPorIdAplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeModulosPorIdAplicacionConVersionesBeta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeModulosPorIdAplicacionConVersionesBeta(ByVal iIdAplicacion As Integer) As String
            ' Same request shape as CogeModulosPorIdAplicacion, a single integer parameter, but
            ' aimed at a different remote operation name and SOAP action.
            Dim results() As Object = Me.Invoke("CogeModulosPorIdAplicacionConVersionesBeta", New Object() {iIdAplicacion})
            ' A fault from the server never reaches this line, because Invoke throws first.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionConVersionesBetaAsync(ByVal iIdAplicacion As Integer)
            ' The single-argument form supplies Nothing as userState.
            Me.CogeModulosPorIdAplicacionConVersionesBetaAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionConVersionesBetaAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Created once, reused by every later async call of this operation.
            If (Me.CogeModulosPorIdAplicacionConVersionesBetaOperationCompleted Is Nothing) Then
                Me.CogeModulosPorIdAplicacionConVersionesBetaOperationCompleted = AddressOf Me.OnCogeModulosPorIdAplicacionConVersionesBetaOperationCompleted
            End If
            ' Parameter values and operation name mirror the blocking function, so the server
            ' receives the same message either way.
            Me.InvokeAsync("CogeModulosPorIdAplicacionConVersionesBeta", New Object() {iIdAplicacion}, Me.CogeModulosPorIdAplicacionConVersionesBetaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeModulosPorIdAplicacionConVersionesBetaOperationCompleted(ByVal arg As Object)
            ' The result is only delivered when at least one handler is attached to
            ' CogeModulosPorIdAplicacionConVersionesBetaCompleted.
            If (Not (Me.CogeModulosPorIdAplicacionConVersionesBetaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeModulosPorIdAplicacionConVersionesBetaCompleted(Me, New CogeModulosPorIdAplicacionConVersionesBetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeModulosPorIdAplicacionADO", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeModulosPorIdAplicacionADO(ByVal iIdAplicacion As Integer) As String
            ' Another single-integer request. Only the operation name and SOAP action differ from
            ' the two calls above it.
            Dim results() As Object = Me.Invoke("CogeModulosPorIdAplicacionADO", New Object() {iIdAplicacion})
            ' The string reply is returned as is, with no parsing on this side.
            Return CType(results(0),String)
        End Function
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionADOAsync(ByVal iIdAplicacion As Integer)
            ' Delegates to the overload that takes userState, passing Nothing.
            Me.CogeModulosPorIdAplicacionADOAsync(iIdAplicacion, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub CogeModulosPorIdAplicacionADOAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Lazy creation of the cached completion delegate, as in every other async sub here.
            If (Me.CogeModulosPorIdAplicacionADOOperationCompleted Is Nothing) Then
                Me.CogeModulosPorIdAplicacionADOOperationCompleted = AddressOf Me.OnCogeModulosPorIdAplicacionADOOperationCompleted
            End If
            ' Returns immediately. The outcome is reported only through
            ' CogeModulosPorIdAplicacionADOCompleted.
            Me.InvokeAsync("CogeModulosPorIdAplicacionADO", New Object() {iIdAplicacion}, Me.CogeModulosPorIdAplicacionADOOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeModulosPorIdAplicacionADOOperationCompleted(ByVal arg As Object)
            ' When no handler is attached, nothing is raised and the reply is discarded.
            If (Not (Me.CogeModulosPorIdAplicacionADOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeModulosPorIdAplicacionADOCompleted(Me, New CogeModulosPorIdAplicacionADOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/FuerzaVersionModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function FuerzaVersionModulo(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sArchivoRAR As String) As Integer
            ' Four values are sent in the order iIdModulo, iVersionPrincipal, iVersionSecundaria,
            ' sArchivoRAR. Reordering this array without reordering the parameters would send
            ' values under the wrong element names.
            Dim results() As Object = Me.Invoke("FuerzaVersionModulo", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria, sArchivoRAR})
            ' The integer reply comes back at index 0. Its meaning is decided by the server.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub FuerzaVersionModuloAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sArchivoRAR As String)
            ' Passes the four arguments through unchanged and adds Nothing as userState.
            Me.FuerzaVersionModuloAsync(iIdModulo, iVersionPrincipal, iVersionSecundaria, sArchivoRAR, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub FuerzaVersionModuloAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sArchivoRAR As String, ByVal userState As Object)
            ' Cached on first call, then shared by all later FuerzaVersionModulo async calls on
            ' this client object.
            If (Me.FuerzaVersionModuloOperationCompleted Is Nothing) Then
                Me.FuerzaVersionModuloOperationCompleted = AddressOf Me.OnFuerzaVersionModuloOperationCompleted
            End If
            ' The argument array must match the blocking function's array element for element,
            ' because both are serialized against the same method description.
            Me.InvokeAsync("FuerzaVersionModulo", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria, sArchivoRAR}, Me.FuerzaVersionModuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnFuerzaVersionModuloOperationCompleted(ByVal arg As Object)
            ' Skips building event arguments when FuerzaVersionModuloCompleted has no subscribers.
            If (Not (Me.FuerzaVersionModuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent FuerzaVersionModuloCompleted(Me, New FuerzaVersionModuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaModulo(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer) As Integer
            ' Ten values are sent in parameter order. The strings go out as text elements, and a
            ' Nothing string is serialized without a value rather than as an empty string.
            Dim results() As Object = Me.Invoke("InsertaModulo", New Object() {iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal})
            ' Returns element 0 of the reply as an Integer. Its meaning is decided by the server.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertaModuloAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer)
            ' Forwards all ten arguments and supplies Nothing as userState.
            Me.InsertaModuloAsync(iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaModuloAsync(ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer, ByVal userState As Object)
            ' Lazy creation keeps one delegate per client object for InsertaModulo.
            If (Me.InsertaModuloOperationCompleted Is Nothing) Then
                Me.InsertaModuloOperationCompleted = AddressOf Me.OnInsertaModuloOperationCompleted
            End If
            ' Starts the same ten-parameter request as the blocking function and returns without
            ' waiting.
            Me.InvokeAsync("InsertaModulo", New Object() {iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal}, Me.InsertaModuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaModuloOperationCompleted(ByVal arg As Object)
            ' The InsertaModuloCompleted backing field is Nothing when nobody listens, and then
            ' the reply is dropped.
            If (Not (Me.InsertaModuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaModuloCompleted(Me, New InsertaModuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaModulo(ByVal iIdModulo As Integer, ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer) As Integer
            ' Eleven values are sent. iIdModulo comes first, followed by the same ten fields in
            ' the same order as InsertaModulo, so the two calls differ by that leading value and
            ' the operation name.
            Dim results() As Object = Me.Invoke("ActualizaModulo", New Object() {iIdModulo, iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal})
            ' Result element 0 is converted to Integer and returned unchanged.
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActualizaModuloAsync(ByVal iIdModulo As Integer, ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer)
            ' Forwards the eleven arguments with Nothing as userState.
            Me.ActualizaModuloAsync(iIdModulo, iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaModuloAsync(ByVal iIdModulo As Integer, ByVal iIdAplicacion As Integer, ByVal sNombre As String, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sFecha As String, ByVal sRutaInstalacion As String, ByVal sArchivoMaestro As String, ByVal sArchivoRAR As String, ByVal iTipoListados As Integer, ByVal iPrincipal As Integer, ByVal userState As Object)
            ' As with the other operations, the delegate is created once and then reused.
            If (Me.ActualizaModuloOperationCompleted Is Nothing) Then
                Me.ActualizaModuloOperationCompleted = AddressOf Me.OnActualizaModuloOperationCompleted
            End If
            ' Argument order here must stay identical to the blocking function's array.
            Me.InvokeAsync("ActualizaModulo", New Object() {iIdModulo, iIdAplicacion, sNombre, iVersionPrincipal, iVersionSecundaria, sFecha, sRutaInstalacion, sArchivoMaestro, sArchivoRAR, iTipoListados, iPrincipal}, Me.ActualizaModuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaModuloOperationCompleted(ByVal arg As Object)
            ' Without a subscriber to ActualizaModuloCompleted, the completed call is not
            ' reported.
            If (Not (Me.ActualizaModuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaModuloCompleted(Me, New ActualizaModuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EliminaModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminaModulo(ByVal iIdModulo As Integer) As Integer
            ' A single integer identifies the record in the request. Whatever the server returns
            ' comes back at index 0.
            Dim results() As Object = Me.Invoke("EliminaModulo", New Object() {iIdModulo})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EliminaModuloAsync(ByVal iIdModulo As Integer)
            ' Single-argument form, passes Nothing as userState.
            Me.EliminaModuloAsync(iIdModulo, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EliminaModuloAsync(ByVal iIdModulo As Integer, ByVal userState As Object)
            ' Delegate cached in this operation's own field on first use.
            If (Me.EliminaModuloOperationCompleted Is Nothing) Then
                Me.EliminaModuloOperationCompleted = AddressOf Me.OnEliminaModuloOperationCompleted
            End If
            ' Sends the same one-element array as EliminaModulo.
            Me.InvokeAsync("EliminaModulo", New Object() {iIdModulo}, Me.EliminaModuloOperationCompleted, userState)
        End Sub
        
        Private Sub OnEliminaModuloOperationCompleted(ByVal arg As Object)
            ' Raises EliminaModuloCompleted only when a handler is attached.
            If (Not (Me.EliminaModuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EliminaModuloCompleted(Me, New EliminaModuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/EliminaRegistroCambios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function EliminaRegistroCambios(ByVal iIdRegistroCambios As Integer) As Integer
            ' Request with a single integer parameter, built the same way as EliminaModulo but for
            ' a different operation name.
            Dim results() As Object = Me.Invoke("EliminaRegistroCambios", New Object() {iIdRegistroCambios})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub EliminaRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer)
            ' Supplies Nothing as userState and forwards the identifier.
            Me.EliminaRegistroCambiosAsync(iIdRegistroCambios, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub EliminaRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer, ByVal userState As Object)
            ' Lazily builds and then reuses the completion delegate for this operation.
            If (Me.EliminaRegistroCambiosOperationCompleted Is Nothing) Then
                Me.EliminaRegistroCambiosOperationCompleted = AddressOf Me.OnEliminaRegistroCambiosOperationCompleted
            End If
            ' Asynchronous twin of EliminaRegistroCambios with the same single-parameter array.
            Me.InvokeAsync("EliminaRegistroCambios", New Object() {iIdRegistroCambios}, Me.EliminaRegistroCambiosOperationCompleted, userState)
        End Sub
        
        Private Sub OnEliminaRegistroCambiosOperationCompleted(ByVal arg As Object)
            ' Handlers of EliminaRegistroCambiosCompleted receive the result only if one is
            ' attached when the call completes.
            If (Not (Me.EliminaRegistroCambiosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent EliminaRegistroCambiosCompleted(Me, New EliminaRegistroCambiosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaRegistroCambios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaRegistroCambios(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte) As Integer
            ' Date values are serialized as dateTime elements and Byte values as unsignedByte.
            ' Both Date parameters are value types, so an unset Date is still sent, carrying the
            ' default date value.
            Dim results() As Object = Me.Invoke("InsertaRegistroCambios", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub InsertaRegistroCambiosAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte)
            ' Forwards all eight arguments and supplies Nothing as userState.
            Me.InsertaRegistroCambiosAsync(iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub InsertaRegistroCambiosAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte, ByVal userState As Object)
            ' Cached on first async call of InsertaRegistroCambios, reused afterwards.
            If (Me.InsertaRegistroCambiosOperationCompleted Is Nothing) Then
                Me.InsertaRegistroCambiosOperationCompleted = AddressOf Me.OnInsertaRegistroCambiosOperationCompleted
            End If
            ' Same eight-element array, in the same order, as the blocking function sends.
            Me.InvokeAsync("InsertaRegistroCambios", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta}, Me.InsertaRegistroCambiosOperationCompleted, userState)
        End Sub
        
        Private Sub OnInsertaRegistroCambiosOperationCompleted(ByVal arg As Object)
            ' The event is raised only if InsertaRegistroCambiosCompleted has subscribers.
            If (Not (Me.InsertaRegistroCambiosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaRegistroCambiosCompleted(Me, New InsertaRegistroCambiosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaRegistroCambios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaRegistroCambios(ByVal iIdRegistroCambios As Integer, ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte) As Integer
            ' Nine values are sent. iIdRegistroCambios comes first, followed by the eight fields
            ' of InsertaRegistroCambios in the same order.
            Dim results() As Object = Me.Invoke("ActualizaRegistroCambios", New Object() {iIdRegistroCambios, iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta})
            Return CType(results(0),Integer)
        End Function
        
        '''<remarks/>
        Public Overloads Sub ActualizaRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer, ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte)
            ' Passes the nine arguments through and adds Nothing as userState.
            Me.ActualizaRegistroCambiosAsync(iIdRegistroCambios, iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub ActualizaRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer, ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal sTexto As String, ByVal dFechaInicioDesarrollo As Date, ByVal btPublicado As Byte, ByVal dFechaPublicacion As Date, ByVal btVersionBeta As Byte, ByVal userState As Object)
            ' Same once-only delegate creation as the other operations.
            If (Me.ActualizaRegistroCambiosOperationCompleted Is Nothing) Then
                Me.ActualizaRegistroCambiosOperationCompleted = AddressOf Me.OnActualizaRegistroCambiosOperationCompleted
            End If
            ' Must stay in step with the blocking function's array, because both use the same
            ' method description for serialization.
            Me.InvokeAsync("ActualizaRegistroCambios", New Object() {iIdRegistroCambios, iIdModulo, iVersionPrincipal, iVersionSecundaria, sTexto, dFechaInicioDesarrollo, btPublicado, dFechaPublicacion, btVersionBeta}, Me.ActualizaRegistroCambiosOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaRegistroCambiosOperationCompleted(ByVal arg As Object)
            ' Last handler in the class. Like the others, it builds event arguments only when
            ' ActualizaRegistroCambiosCompleted has a subscriber.
            If (Not (Me.ActualizaRegistroCambiosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaRegistroCambiosCompleted(Me, New ActualizaRegistroCambiosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
