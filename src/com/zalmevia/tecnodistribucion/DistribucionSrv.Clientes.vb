' Wraps a set of remote SOAP operations in typed Visual Basic calls, each offered as a blocking
' function and as an event-based asynchronous pair. A blocking function packs its arguments into
' an object array in signature order, hands it to the inherited Invoke, and casts element zero of
' the returned array to the declared return type. Each short Async overload forwards with a
' Nothing user state. The stateful overload lazily caches a completion delegate in a per-operation
' field and calls InvokeAsync, and a private On…OperationCompleted handler later repackages the
' InvokeCompletedEventArgs and raises the matching Completed event. The operation name string, the
' attribute's action and the array order must agree for a call to reach the right server method.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.zalmevia.tecnodistribucion
    
    Partial Public Class DistribucionSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as the user state, so a
        ''' CogeLicencias_PorPinCompleted handler gets no token to tell overlapping calls apart.
        ''' </summary>
        Public Overloads Sub CogeLicencias_PorPinAsync(ByVal sPIN As String)
            Me.CogeLicencias_PorPinAsync(sPIN, Nothing)
        End Sub
        
        Public Overloads Sub CogeLicencias_PorPinAsync(ByVal sPIN As String, ByVal userState As Object)
            ' The completion delegate is built once per proxy instance and cached in this field.
            ' Every later call reuses it, and it is only assigned while the field is still
            ' Nothing.
            If (Me.CogeLicencias_PorPinOperationCompleted Is Nothing) Then
                Me.CogeLicencias_PorPinOperationCompleted = AddressOf Me.OnCogeLicencias_PorPinOperationCompleted
            End If
            ' InvokeAsync returns at once. The one-element array must match the parameter order of
            ' the operation named by the string. The cached delegate is called with an
            ' InvokeCompletedEventArgs once the response, an error or a cancellation arrives.
            Me.InvokeAsync("CogeLicencias_PorPin", New Object() {sPIN}, Me.CogeLicencias_PorPinOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The argument is typed Object because it arrives through the SendOrPostCallback delegate
        ''' signature that InvokeAsync expects.
        ''' </summary>
        Private Sub OnCogeLicencias_PorPinOperationCompleted(ByVal arg As Object)
            ' CogeLicencias_PorPinCompletedEvent is the hidden backing delegate Visual Basic
            ' generates for the event. With no handler attached it is Nothing, and the outcome,
            ' including any Error, is discarded without notice.
            If (Not (Me.CogeLicencias_PorPinCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync delivers InvokeCompletedEventArgs to its
                ' callback. Any other object here would raise InvalidCastException.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState pass unchanged into the
                ' operation-specific args, so subscribers read a typed result instead of indexing
                ' the raw object array.
                RaiseEvent CogeLicencias_PorPinCompleted(Me, New CogeLicencias_PorPinCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document/literal wrapped style: the request body is one element named after the
        ''' operation in the given namespace, with one child per parameter named as that parameter.
        ''' Renaming IdSincronizacionBD therefore changes the XML the server receives.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTablasRelacionadas_PorIdSincronizacionBD", RequestNamespace:= _
         "http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTablasRelacionadas_PorIdSincronizacionBD(ByVal IdSincronizacionBD As Integer) As String
            ' Invoke blocks the calling thread until the response is parsed, and puts the return
            ' value at index zero. Transport failures and SOAP faults surface here as exceptions,
            ' not as a return value.
            Dim results() As Object = Me.Invoke("CogeTablasRelacionadas_PorIdSincronizacionBD", New Object() {IdSincronizacionBD})
            ' A String cast lets a Nothing element through unchanged, so a response without a
            ' value reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Forwards with a Nothing user state, like the other state-less Async overloads.
        ''' </summary>
        Public Overloads Sub CogeTablasRelacionadas_PorIdSincronizacionBDAsync(ByVal IdSincronizacionBD As Integer)
            Me.CogeTablasRelacionadas_PorIdSincronizacionBDAsync(IdSincronizacionBD, Nothing)
        End Sub
        
        Public Overloads Sub CogeTablasRelacionadas_PorIdSincronizacionBDAsync(ByVal IdSincronizacionBD As Integer, ByVal userState As Object)
            ' Lazily caches the completion delegate, as in CogeLicencias_PorPinAsync, so only the
            ' first asynchronous call on this instance allocates it.
            If (Me.CogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted Is Nothing) Then
                Me.CogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted = AddressOf Me.OnCogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted
            End If
            ' The Integer identifier travels as the single element of the argument array. Its
            ' result arrives later through CogeTablasRelacionadas_PorIdSincronizacionBDCompleted,
            ' not as a return value.
            Me.InvokeAsync("CogeTablasRelacionadas_PorIdSincronizacionBD", New Object() {IdSincronizacionBD}, Me.CogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the completed call, success or failure, has no effect.
            If (Not (Me.CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array keeps the string reply at index zero, where the typed args
                ' class can read it.
                RaiseEvent CogeTablasRelacionadas_PorIdSincronizacionBDCompleted(Me, New CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same wrapped literal binding as the other operations. The nine parameter names become
        ''' the child element names inside the Cliente_Agregar request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente_Agregar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente_Agregar(ByVal sNombre As String, ByVal sNIF As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String) As Integer
            ' Values are matched to those elements by position. Swapping two string arguments
            ' here, such as sTelefono and sEmail, still compiles but sends each value under the
            ' wrong element.
            Dim results() As Object = Me.Invoke("Cliente_Agregar", New Object() {sNombre, sNIF, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP})
            ' Converting Nothing to Integer in Visual Basic gives 0, so a response with no value
            ' reads exactly like a server that returned 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Cliente_AgregarAsync(ByVal sNombre As String, ByVal sNIF As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String)
            ' Passes Nothing as userState so a subscriber can still be reached through the
            ' stateful overload below.
            Me.Cliente_AgregarAsync(sNombre, sNIF, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, Nothing)
        End Sub
        
        Public Overloads Sub Cliente_AgregarAsync(ByVal sNombre As String, ByVal sNIF As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal userState As Object)
            ' The delegate field is checked and set without locking. Two threads making their
            ' first call at once may each create a delegate, and both target the same handler.
            If (Me.Cliente_AgregarOperationCompleted Is Nothing) Then
                Me.Cliente_AgregarOperationCompleted = AddressOf Me.OnCliente_AgregarOperationCompleted
            End If
            ' The array passed here must list the same nine values in the same order as the
            ' blocking Cliente_Agregar does. Otherwise the two paths would send different
            ' requests.
            Me.InvokeAsync("Cliente_Agregar", New Object() {sNombre, sNIF, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP}, Me.Cliente_AgregarOperationCompleted, userState)
        End Sub
        
        Private Sub OnCliente_AgregarOperationCompleted(ByVal arg As Object)
            ' The event is raised on whatever context InvokeAsync posts its callback to, typically
            ' the one captured when the call began.
            If (Not (Me.Cliente_AgregarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cliente_AgregarCompletedEventArgs receives the untyped Results. The Integer at
                ' index zero is left for that class to expose.
                RaiseEvent Cliente_AgregarCompleted(Me, New Cliente_AgregarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Action URI and namespaces follow the same pattern as every other operation in this
        ''' class.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente_Crear_BBDD", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente_Crear_BBDD(ByVal IdCliente As Integer, ByVal IdAplicacion As Integer) As Integer
            ' Two integer identifiers sent in the order IdCliente, IdAplicacion. Reversing them
            ' would still serialize without error.
            Dim results() As Object = Me.Invoke("Cliente_Crear_BBDD", New Object() {IdCliente, IdAplicacion})
            ' Returns 0 if the reply has no value, following the Integer conversion of Nothing.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Cliente_Crear_BBDDAsync(ByVal IdCliente As Integer, ByVal IdAplicacion As Integer)
            ' Defaults the user state to Nothing.
            Me.Cliente_Crear_BBDDAsync(IdCliente, IdAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub Cliente_Crear_BBDDAsync(ByVal IdCliente As Integer, ByVal IdAplicacion As Integer, ByVal userState As Object)
            ' First use on this instance stores the completion delegate, and later calls skip this
            ' branch.
            If (Me.Cliente_Crear_BBDDOperationCompleted Is Nothing) Then
                Me.Cliente_Crear_BBDDOperationCompleted = AddressOf Me.OnCliente_Crear_BBDDOperationCompleted
            End If
            ' Starts the call without blocking. Any exception from the remote side is delivered
            ' through the completion args rather than thrown here.
            Me.InvokeAsync("Cliente_Crear_BBDD", New Object() {IdCliente, IdAplicacion}, Me.Cliente_Crear_BBDDOperationCompleted, userState)
        End Sub
        
        Private Sub OnCliente_Crear_BBDDOperationCompleted(ByVal arg As Object)
            ' Skips building event args when nothing subscribes to Cliente_Crear_BBDDCompleted.
            If (Not (Me.Cliente_Crear_BBDDCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The operation-specific args carry the same four values the library reported,
                ' with nothing added.
                RaiseEvent Cliente_Crear_BBDDCompleted(Me, New Cliente_Crear_BBDDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal binding. The lower-case parameter name idcliente becomes the element
        ''' name on the wire, so its spelling matters.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente_Dar_Baja", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente_Dar_Baja(ByVal idcliente As Integer) As Integer
            ' A single identifier in a one-element array, sent synchronously.
            Dim results() As Object = Me.Invoke("Cliente_Dar_Baja", New Object() {idcliente})
            ' The reply's first element is cast to Integer. A Nothing reply becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Cliente_Dar_BajaAsync(ByVal idcliente As Integer)
            ' Forwards with Nothing as the user state.
            Me.Cliente_Dar_BajaAsync(idcliente, Nothing)
        End Sub
        
        Public Overloads Sub Cliente_Dar_BajaAsync(ByVal idcliente As Integer, ByVal userState As Object)
            ' Same lazy delegate caching as the other Async overloads.
            If (Me.Cliente_Dar_BajaOperationCompleted Is Nothing) Then
                Me.Cliente_Dar_BajaOperationCompleted = AddressOf Me.OnCliente_Dar_BajaOperationCompleted
            End If
            ' Non-blocking counterpart of Cliente_Dar_Baja, sending the same one-element array.
            Me.InvokeAsync("Cliente_Dar_Baja", New Object() {idcliente}, Me.Cliente_Dar_BajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnCliente_Dar_BajaOperationCompleted(ByVal arg As Object)
            ' No subscribers means the outcome of the call is lost.
            If (Not (Me.Cliente_Dar_BajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Repackages the library's completion data for Cliente_Dar_BajaCompleted handlers.
                RaiseEvent Cliente_Dar_BajaCompleted(Me, New Cliente_Dar_BajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' An operation with no parameters still uses a wrapped request, which is just an empty
        ''' CogePaises element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogePaises", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogePaises() As String
            ' New Object(-1) {} declares an upper bound of -1, which makes an array with zero
            ' elements to match the parameterless operation.
            Dim results() As Object = Me.Invoke("CogePaises", New Object(-1) {})
            ' The reply is cast to String, so an absent value arrives as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CogePaisesAsync()
            ' Forwards with Nothing as the user state.
            Me.CogePaisesAsync(Nothing)
        End Sub
        
        Public Overloads Sub CogePaisesAsync(ByVal userState As Object)
            ' Builds the completion delegate only on the first asynchronous call.
            If (Me.CogePaisesOperationCompleted Is Nothing) Then
                Me.CogePaisesOperationCompleted = AddressOf Me.OnCogePaisesOperationCompleted
            End If
            ' Uses the same empty argument array as the blocking call, since the operation takes
            ' no input.
            Me.InvokeAsync("CogePaises", New Object(-1) {}, Me.CogePaisesOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogePaisesOperationCompleted(ByVal arg As Object)
            ' The result is discarded when no handler is attached to CogePaisesCompleted.
            If (Not (Me.CogePaisesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the untyped results on to the CogePaises-specific args.
                RaiseEvent CogePaisesCompleted(Me, New CogePaisesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal binding. The request holds one iIdPais element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeProvinciasPorPais", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeProvinciasPorPais(ByVal iIdPais As Integer) As String
            ' The integer is boxed into a one-element object array for serialization.
            Dim results() As Object = Me.Invoke("CogeProvinciasPorPais", New Object() {iIdPais})
            ' Returns the reply string, or Nothing if no value came back.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CogeProvinciasPorPaisAsync(ByVal iIdPais As Integer)
            ' Forwards with Nothing as the user state.
            Me.CogeProvinciasPorPaisAsync(iIdPais, Nothing)
        End Sub
        
        Public Overloads Sub CogeProvinciasPorPaisAsync(ByVal iIdPais As Integer, ByVal userState As Object)
            ' First asynchronous call on this instance stores the delegate for later reuse.
            If (Me.CogeProvinciasPorPaisOperationCompleted Is Nothing) Then
                Me.CogeProvinciasPorPaisOperationCompleted = AddressOf Me.OnCogeProvinciasPorPaisOperationCompleted
            End If
            ' Sends the same single-element array as the blocking CogeProvinciasPorPais.
            Me.InvokeAsync("CogeProvinciasPorPais", New Object() {iIdPais}, Me.CogeProvinciasPorPaisOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeProvinciasPorPaisOperationCompleted(ByVal arg As Object)
            ' Does nothing unless CogeProvinciasPorPaisCompleted has a handler.
            If (Not (Me.CogeProvinciasPorPaisCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises the typed completion event with the library-provided values.
                RaiseEvent CogeProvinciasPorPaisCompleted(Me, New CogeProvinciasPorPaisCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A parameterless operation like CogePaises, with an empty wrapped request element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeProvincias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeProvincias() As String
            ' Zero-element array, since the operation takes no input.
            Dim results() As Object = Me.Invoke("CogeProvincias", New Object(-1) {})
            ' Casts the reply to String. An absent value becomes Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CogeProvinciasAsync()
            ' Forwards with Nothing as the user state.
            Me.CogeProvinciasAsync(Nothing)
        End Sub
        
        Public Overloads Sub CogeProvinciasAsync(ByVal userState As Object)
            ' Lazy delegate creation, done once per instance.
            If (Me.CogeProvinciasOperationCompleted Is Nothing) Then
                Me.CogeProvinciasOperationCompleted = AddressOf Me.OnCogeProvinciasOperationCompleted
            End If
            ' Sends the same empty argument array as the blocking version.
            Me.InvokeAsync("CogeProvincias", New Object(-1) {}, Me.CogeProvinciasOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeProvinciasOperationCompleted(ByVal arg As Object)
            ' Without a subscriber the reply is ignored.
            If (Not (Me.CogeProvinciasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw results to CogeProvinciasCompletedEventArgs.
                RaiseEvent CogeProvinciasCompleted(Me, New CogeProvinciasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped literal binding. The postal code is sent as text, so any leading zeros stay in
        ''' the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeLocalidadesPorCodigoPostal", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeLocalidadesPorCodigoPostal(ByVal sCodigoPostal As String) As String
            ' The string argument goes into a one-element array, and a Nothing argument is allowed
            ' through to serialization.
            Dim results() As Object = Me.Invoke("CogeLocalidadesPorCodigoPostal", New Object() {sCodigoPostal})
            ' Returns the reply string, or Nothing when the response has no value.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CogeLocalidadesPorCodigoPostalAsync(ByVal sCodigoPostal As String)
            ' Forwards with Nothing as the user state.
            Me.CogeLocalidadesPorCodigoPostalAsync(sCodigoPostal, Nothing)
        End Sub
        
        Public Overloads Sub CogeLocalidadesPorCodigoPostalAsync(ByVal sCodigoPostal As String, ByVal userState As Object)
            ' Creates the completion delegate only on first use.
            If (Me.CogeLocalidadesPorCodigoPostalOperationCompleted Is Nothing) Then
                Me.CogeLocalidadesPorCodigoPostalOperationCompleted = AddressOf Me.OnCogeLocalidadesPorCodigoPostalOperationCompleted
            End If
            ' Non-blocking version sending the same single string.
            Me.InvokeAsync("CogeLocalidadesPorCodigoPostal", New Object() {sCodigoPostal}, Me.CogeLocalidadesPorCodigoPostalOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeLocalidadesPorCodigoPostalOperationCompleted(ByVal arg As Object)
            ' Skipped when CogeLocalidadesPorCodigoPostalCompleted has no handlers.
            If (Not (Me.CogeLocalidadesPorCodigoPostalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the four completion values to the typed args.
                RaiseEvent CogeLocalidadesPorCodigoPostalCompleted(Me, New CogeLocalidadesPorCodigoPostalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Eleven parameters, each becoming a child element named after it inside the wrapped
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente_Agregar_Aplicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente_Agregar_Aplicacion(ByVal sNombre As String, ByVal sNIF As String, ByVal sCodigo As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer) As Integer
            ' Unlike Cliente_Agregar, sCodigo sits third, between sNIF and sDireccion, and
            ' iIdAplicacion comes last. Copying the Cliente_Agregar array order here would shift
            ' every following value.
            Dim results() As Object = Me.Invoke("Cliente_Agregar_Aplicacion", New Object() {sNombre, sNIF, sCodigo, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion})
            ' Integer conversion of the reply. Nothing becomes 0.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Cliente_Agregar_AplicacionAsync(ByVal sNombre As String, ByVal sNIF As String, ByVal sCodigo As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer)
            ' Forwards all eleven values plus a Nothing user state.
            Me.Cliente_Agregar_AplicacionAsync(sNombre, sNIF, sCodigo, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub Cliente_Agregar_AplicacionAsync(ByVal sNombre As String, ByVal sNIF As String, ByVal sCodigo As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer, ByVal userState As Object)
            ' Stores the completion delegate on the first asynchronous call.
            If (Me.Cliente_Agregar_AplicacionOperationCompleted Is Nothing) Then
                Me.Cliente_Agregar_AplicacionOperationCompleted = AddressOf Me.OnCliente_Agregar_AplicacionOperationCompleted
            End If
            ' Must list the same eleven values in the same order as the blocking method above.
            Me.InvokeAsync("Cliente_Agregar_Aplicacion", New Object() {sNombre, sNIF, sCodigo, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion}, Me.Cliente_Agregar_AplicacionOperationCompleted, userState)
        End Sub
        
        Private Sub OnCliente_Agregar_AplicacionOperationCompleted(ByVal arg As Object)
            ' Nothing happens on completion when no handler subscribes.
            If (Not (Me.Cliente_Agregar_AplicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args receive the untyped Results, with the Integer reply at index
                ' zero.
                RaiseEvent Cliente_Agregar_AplicacionCompleted(Me, New Cliente_Agregar_AplicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Thirteen parameters. The second is an integer document type rather than the string NIF
        ''' used by the other client-creation calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Cliente_Agregar_Aplicacion_Onix", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function Cliente_Agregar_Aplicacion_Onix(ByVal sNombre As String, ByVal iIdTipoDocumento As Integer, ByVal sDocumento As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer, ByVal sPersonaContacto As String, ByVal iNumeroLicencias As Integer) As Integer
            ' Positions must mirror the signature exactly: integers at positions two, five, six,
            ' eleven and thirteen, strings elsewhere. Misplacing a value changes which element
            ' carries it.
            Dim results() As Object = Me.Invoke("Cliente_Agregar_Aplicacion_Onix", New Object() {sNombre, iIdTipoDocumento, sDocumento, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion, sPersonaContacto, iNumeroLicencias})
            ' A reply with no value yields 0 through the Integer conversion.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub Cliente_Agregar_Aplicacion_OnixAsync(ByVal sNombre As String, ByVal iIdTipoDocumento As Integer, ByVal sDocumento As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer, ByVal sPersonaContacto As String, ByVal iNumeroLicencias As Integer)
            ' Forwards the thirteen values with a Nothing user state.
            Me.Cliente_Agregar_Aplicacion_OnixAsync(sNombre, iIdTipoDocumento, sDocumento, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion, sPersonaContacto, iNumeroLicencias, Nothing)
        End Sub
        
        Public Overloads Sub Cliente_Agregar_Aplicacion_OnixAsync(ByVal sNombre As String, ByVal iIdTipoDocumento As Integer, ByVal sDocumento As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal iIdAplicacion As Integer, ByVal sPersonaContacto As String, ByVal iNumeroLicencias As Integer, ByVal userState As Object)
            ' Same one-time delegate caching as every other Async overload.
            If (Me.Cliente_Agregar_Aplicacion_OnixOperationCompleted Is Nothing) Then
                Me.Cliente_Agregar_Aplicacion_OnixOperationCompleted = AddressOf Me.OnCliente_Agregar_Aplicacion_OnixOperationCompleted
            End If
            ' Sends the thirteen values in the same order as the blocking call.
            Me.InvokeAsync("Cliente_Agregar_Aplicacion_Onix", New Object() {sNombre, iIdTipoDocumento, sDocumento, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, iIdAplicacion, sPersonaContacto, iNumeroLicencias}, Me.Cliente_Agregar_Aplicacion_OnixOperationCompleted, userState)
        End Sub
        
        Private Sub OnCliente_Agregar_Aplicacion_OnixOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped unless Cliente_Agregar_Aplicacion_OnixCompleted has a
            ' handler.
            If (Not (Me.Cliente_Agregar_Aplicacion_OnixCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Passes the library's completion values unchanged to the typed args.
                RaiseEvent Cliente_Agregar_Aplicacion_OnixCompleted(Me, New Cliente_Agregar_Aplicacion_OnixCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Seven parameters mixing identifiers, connection-style strings and two integer options.
        ''' Each becomes a wrapped child element.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClienteAplicacion_Comprobar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClienteAplicacion_Comprobar(ByVal iIdCliente As Integer, ByVal iIdAplicacion As Integer, ByVal sServidor As String, ByVal sPuerto As String, ByVal sBBDD As String, ByVal iInsertar As Integer, ByVal iPedirLicencia As Integer) As Integer
            ' iInsertar and iPedirLicencia pass through as plain integers. The proxy attaches no
            ' meaning to their values.
            Dim results() As Object = Me.Invoke("ClienteAplicacion_Comprobar", New Object() {iIdCliente, iIdAplicacion, sServidor, sPuerto, sBBDD, iInsertar, iPedirLicencia})
            ' Returns the Integer reply, or 0 if the response has no value.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ClienteAplicacion_ComprobarAsync(ByVal iIdCliente As Integer, ByVal iIdAplicacion As Integer, ByVal sServidor As String, ByVal sPuerto As String, ByVal sBBDD As String, ByVal iInsertar As Integer, ByVal iPedirLicencia As Integer)
            ' Forwards the seven values with a Nothing user state.
            Me.ClienteAplicacion_ComprobarAsync(iIdCliente, iIdAplicacion, sServidor, sPuerto, sBBDD, iInsertar, iPedirLicencia, Nothing)
        End Sub
        
        Public Overloads Sub ClienteAplicacion_ComprobarAsync(ByVal iIdCliente As Integer, ByVal iIdAplicacion As Integer, ByVal sServidor As String, ByVal sPuerto As String, ByVal sBBDD As String, ByVal iInsertar As Integer, ByVal iPedirLicencia As Integer, ByVal userState As Object)
            ' Creates the completion delegate once per instance.
            If (Me.ClienteAplicacion_ComprobarOperationCompleted Is Nothing) Then
                Me.ClienteAplicacion_ComprobarOperationCompleted = AddressOf Me.OnClienteAplicacion_ComprobarOperationCompleted
            End If
            ' Non-blocking call with the same seven-element array as the blocking version.
            Me.InvokeAsync("ClienteAplicacion_Comprobar", New Object() {iIdCliente, iIdAplicacion, sServidor, sPuerto, sBBDD, iInsertar, iPedirLicencia}, Me.ClienteAplicacion_ComprobarOperationCompleted, userState)
        End Sub
        
        Private Sub OnClienteAplicacion_ComprobarOperationCompleted(ByVal arg As Object)
            ' No event is raised when nothing subscribes to ClienteAplicacion_ComprobarCompleted.
            If (Not (Me.ClienteAplicacion_ComprobarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Forwards the completion values to the typed args for this operation.
                RaiseEvent ClienteAplicacion_ComprobarCompleted(Me, New ClienteAplicacion_ComprobarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike ClienteAplicacion_Comprobar, this operation takes only an application id and a
        ''' code, and returns text rather than an integer.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClienteAplicacion_Comprobar_Onix", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ClienteAplicacion_Comprobar_Onix(ByVal iIdAplicacion As Integer, ByVal sCodigo As String) As String
            ' Sent in the order iIdAplicacion, sCodigo.
            Dim results() As Object = Me.Invoke("ClienteAplicacion_Comprobar_Onix", New Object() {iIdAplicacion, sCodigo})
            ' String cast of the reply, so an absent value reaches the caller as Nothing.
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub ClienteAplicacion_Comprobar_OnixAsync(ByVal iIdAplicacion As Integer, ByVal sCodigo As String)
            ' Forwards to the three-argument overload with Nothing as the user state, so
            ' completion handlers receive no caller token.
            Me.ClienteAplicacion_Comprobar_OnixAsync(iIdAplicacion, sCodigo, Nothing)
        End Sub
        
    End Class
    
End Namespace
