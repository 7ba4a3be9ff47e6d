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
        ''' The SOAPAction URI and the request and response namespaces must match the service's
        ''' contract exactly, because the server routes the request by them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaRegistroCambiosArchivoRARBeta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaRegistroCambiosArchivoRARBeta(ByVal iIdRegistroCambios As Integer, ByVal sArchivoRARBeta As String) As Integer
            ' Invoke finds the method by this name string, so it must match the name of the
            ' function carrying the SoapDocumentMethod attribute; renaming only the function
            ' breaks the call at run time. The call blocks the calling thread until the reply
            ' arrives or Timeout expires, which freezes the form if run on the UI thread. A SOAP
            ' fault comes back as a SoapException.
            Dim results() As Object = Me.Invoke("ActualizaRegistroCambiosArchivoRARBeta", New Object() {iIdRegistroCambios, sArchivoRARBeta})
            ' results(0) holds the operation's return value. Because Option Strict is Off, a type
            ' mismatch surfaces here as an InvalidCastException rather than at compile time.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' This overload passes Nothing as userState. A completed handler then cannot tell
        ''' overlapping calls apart, and CancelAsync cannot target one of them.
        ''' </summary>
        Public Overloads Sub ActualizaRegistroCambiosArchivoRARBetaAsync(ByVal iIdRegistroCambios As Integer, ByVal sArchivoRARBeta As String)
            ' Adds nothing but a Nothing userState and hands on to the three-argument overload,
            ' which does the delegate setup and the InvokeAsync call. Any change to the request
            ' belongs there, not here.
            Me.ActualizaRegistroCambiosArchivoRARBetaAsync(iIdRegistroCambios, sArchivoRARBeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' A non-Nothing userState must be unique among calls still pending on this instance, since
        ''' it is the key CancelAsync uses to find the call. Reusing one state object for two
        ''' overlapping calls makes InvokeAsync throw.
        ''' </summary>
        Public Overloads Sub ActualizaRegistroCambiosArchivoRARBetaAsync(ByVal iIdRegistroCambios As Integer, ByVal sArchivoRARBeta As String, ByVal userState As Object)
            ' The delegate is created once on first use and reused for every later call.
            ' Recreating it per call would work, but it would allocate a new delegate each time.
            If (Me.ActualizaRegistroCambiosArchivoRARBetaOperationCompleted Is Nothing) Then
                ' AddressOf Me binds the callback to this proxy instance, so the completion runs
                ' the handler of the proxy that started the call. If two threads make their first
                ' async call at the same moment, both may assign the field. Both delegates point
                ' at the same handler, so the result is the same either way.
                Me.ActualizaRegistroCambiosArchivoRARBetaOperationCompleted = AddressOf Me.OnActualizaRegistroCambiosArchivoRARBetaOperationCompleted
            End If
            ' InvokeAsync returns at once. The callback is posted through the
            ' SynchronizationContext captured here, so a call started on the UI thread completes
            ' on the UI thread.
            Me.InvokeAsync("ActualizaRegistroCambiosArchivoRARBeta", New Object() {iIdRegistroCambios, sArchivoRARBeta}, Me.ActualizaRegistroCambiosArchivoRARBetaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished InvokeAsync call, whether it succeeded, failed or was cancelled.
        ''' It turns the base class's untyped completion data into the operation's own event-args
        ''' type and raises the public Completed event.
        ''' </summary>
        Private Sub OnActualizaRegistroCambiosArchivoRARBetaOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached, so a reply that
            ' arrives with no subscribers is dropped, including any error it carries.
            If (Not (Me.ActualizaRegistroCambiosArchivoRARBetaCompletedEvent) Is Nothing) Then
                ' The callback receives Object, but InvokeAsync always hands it an
                ' InvokeCompletedEventArgs. Results is Nothing when Error is set or the call was
                ' cancelled.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' RaiseEvent already does nothing when there are no handlers. The outer check only
                ' skips building the event-args object in that case. UserState is passed through
                ' unchanged, so a handler can match this reply to the call that started it.
                RaiseEvent ActualizaRegistroCambiosArchivoRARBetaCompleted(Me, New ActualizaRegistroCambiosArchivoRARBetaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Wrapped style puts every parameter, in signature order, as a child element of one
        ''' wrapper element named after the operation. Literal use lets the XmlElement attributes
        ''' shape that XML directly. With IsNullable true, a Nullable with no value is still sent,
        ''' as an element marked xsi:nil. For example, iIdModulo = Nothing goes out as an empty
        ''' iIdModulo element carrying xsi:nil="true". sTexto has no such attribute, so a Nothing
        ''' text is left out of the request altogether.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosFiltrado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosFiltrado(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdAplicacion As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdModulo As System.Nullable(Of Integer), ByVal sTexto As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaInicioDesarrolloDesde As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaInicioDesarrolloHasta As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaPublicacionHasta As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iVersionPrincipal As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iVersionSecundaria As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal btPublicado As System.Nullable(Of Byte), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal btVersionBeta As System.Nullable(Of Byte)) As String
            ' The array must list the arguments in the same order as the method's parameters,
            ' because Invoke pairs them by position with the parameter metadata of the attributed
            ' method. Swapping two Date bounds here would compile and silently exchange the
            ' filters.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosFiltrado", New Object() {iIdAplicacion, iIdModulo, sTexto, dtFechaInicioDesarrolloDesde, dtFechaInicioDesarrolloHasta, dtFechaPublicacionDesde, dtFechaPublicacionHasta, iVersionPrincipal, iVersionSecundaria, btPublicado, btVersionBeta})
            ' The reply string is handed back exactly as received, with no parsing or validation
            ' here. If the response element is absent or nil, results(0) is Nothing, and CType
            ' passes Nothing through for String. Callers should therefore be ready for Nothing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' This overload forwards every filter unchanged and adds a Nothing userState. The
        ''' parameter order must stay identical to the synchronous method's.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosFiltradoAsync(ByVal iIdAplicacion As System.Nullable(Of Integer), ByVal iIdModulo As System.Nullable(Of Integer), ByVal sTexto As String, ByVal dtFechaInicioDesarrolloDesde As System.Nullable(Of Date), ByVal dtFechaInicioDesarrolloHasta As System.Nullable(Of Date), ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), ByVal dtFechaPublicacionHasta As System.Nullable(Of Date), ByVal iVersionPrincipal As System.Nullable(Of Integer), ByVal iVersionSecundaria As System.Nullable(Of Integer), ByVal btPublicado As System.Nullable(Of Byte), ByVal btVersionBeta As System.Nullable(Of Byte))
            ' Forwards all eleven filters in the same positions and adds a Nothing userState. A
            ' parameter added to the operation must be threaded through this call, the overload
            ' below and both argument arrays.
            Me.CogeRegistroCambiosFiltradoAsync(iIdAplicacion, iIdModulo, sTexto, dtFechaInicioDesarrolloDesde, dtFechaInicioDesarrolloHasta, dtFechaPublicacionDesde, dtFechaPublicacionHasta, iVersionPrincipal, iVersionSecundaria, btPublicado, btVersionBeta, Nothing)
        End Sub
        
        ''' <summary>
        ''' This overload does the real work for the async filtered query. Pass a distinct userState
        ''' per call when several searches may overlap, for example one per search box, so each
        ''' reply can be routed back to its source.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosFiltradoAsync(ByVal iIdAplicacion As System.Nullable(Of Integer), ByVal iIdModulo As System.Nullable(Of Integer), ByVal sTexto As String, ByVal dtFechaInicioDesarrolloDesde As System.Nullable(Of Date), ByVal dtFechaInicioDesarrolloHasta As System.Nullable(Of Date), ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), ByVal dtFechaPublicacionHasta As System.Nullable(Of Date), ByVal iVersionPrincipal As System.Nullable(Of Integer), ByVal iVersionSecundaria As System.Nullable(Of Integer), ByVal btPublicado As System.Nullable(Of Byte), ByVal btVersionBeta As System.Nullable(Of Byte), ByVal userState As Object)
            ' Each operation keeps its own callback field. Completions of different operations
            ' therefore never share a handler or raise each other's events.
            If (Me.CogeRegistroCambiosFiltradoOperationCompleted Is Nothing) Then
                ' Created lazily, as in the other async methods. After the first call, the field
                ' keeps pointing at this instance's handler for the rest of the object's life.
                Me.CogeRegistroCambiosFiltradoOperationCompleted = AddressOf Me.OnCogeRegistroCambiosFiltradoOperationCompleted
            End If
            ' The argument array here must keep the same order as in the blocking call, or the
            ' async and sync paths would send different requests.
            Me.InvokeAsync("CogeRegistroCambiosFiltrado", New Object() {iIdAplicacion, iIdModulo, sTexto, dtFechaInicioDesarrolloDesde, dtFechaInicioDesarrolloHasta, dtFechaPublicacionDesde, dtFechaPublicacionHasta, iVersionPrincipal, iVersionSecundaria, btPublicado, btVersionBeta}, Me.CogeRegistroCambiosFiltradoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Receives the InvokeCompletedEventArgs built by the base class for a
        ''' CogeRegistroCambiosFiltrado call and re-raises it as the typed Completed event for that
        ''' operation.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosFiltradoOperationCompleted(ByVal arg As Object)
            ' Same rule as the other completion handlers: with no subscriber the reply, including
            ' any error, is ignored.
            If (Not (Me.CogeRegistroCambiosFiltradoCompletedEvent) Is Nothing) Then
                ' The cast cannot fail for callbacks started by the method above, because
                ' InvokeAsync is the only path that passes this delegate.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded unchanged. A subscriber should check them
                ' before touching the result, because Results carries nothing usable in either
                ' case.
                RaiseEvent CogeRegistroCambiosFiltradoCompleted(Me, New CogeRegistroCambiosFiltradoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The operation has no parameters, so the wrapped request element is empty. The SOAPAction
        ''' string still has to match the service exactly.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeTodoRegistroCambios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeTodoRegistroCambios() As String
            ' New Object(-1) {} is a zero-length array: in VB the bound is the upper index, not
            ' the count. The operation takes no arguments, but Invoke still requires an array.
            Dim results() As Object = Me.Invoke("CogeTodoRegistroCambios", New Object(-1) {})
            ' As with the other String operations, no conversion is done. Whatever text the
            ' service sends becomes the return value, and Nothing if the element is missing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Parameterless async form; overlapping calls through it cannot be told apart in the
        ''' Completed handler.
        ''' </summary>
        Public Overloads Sub CogeTodoRegistroCambiosAsync()
            ' Passing Nothing explicitly selects the userState overload. With no parameters, that
            ' overload is the only other CogeTodoRegistroCambiosAsync.
            Me.CogeTodoRegistroCambiosAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The only argument is the userState. Nothing here is sent to the service; it only travels
        ''' back through the Completed event.
        ''' </summary>
        Public Overloads Sub CogeTodoRegistroCambiosAsync(ByVal userState As Object)
            ' Same lazy, once-per-instance delegate creation as the other operations.
            If (Me.CogeTodoRegistroCambiosOperationCompleted Is Nothing) Then
                Me.CogeTodoRegistroCambiosOperationCompleted = AddressOf Me.OnCogeTodoRegistroCambiosOperationCompleted
            End If
            ' The zero-length argument array is required here as well, even though the call takes
            ' no parameters.
            Me.InvokeAsync("CogeTodoRegistroCambios", New Object(-1) {}, Me.CogeTodoRegistroCambiosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the unfiltered query. If no handler is attached, the reply and any
        ''' error are discarded.
        ''' </summary>
        Private Sub OnCogeTodoRegistroCambiosOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeTodoRegistroCambiosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the same Results array the base class produced, without
                ' copying or converting it here.
                RaiseEvent CogeTodoRegistroCambiosCompleted(Me, New CogeTodoRegistroCambiosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One required Integer parameter. Because it is not Nullable and has no IsNullable
        ''' attribute, the element is always present in the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosPorIdRegistroCambios", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosPorIdRegistroCambios(ByVal iIdRegistroCambios As Integer) As String
            ' The id is passed as a plain Integer, so zero or a negative id is sent as-is. The
            ' service decides what an unknown id returns.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosPorIdRegistroCambios", New Object() {iIdRegistroCambios})
            ' The string returned for a given id comes straight from results(0). Which record
            ' format it carries is decided by the service.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Single-parameter async form that supplies a Nothing userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorIdRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer)
            Me.CogeRegistroCambiosPorIdRegistroCambiosAsync(iIdRegistroCambios, Nothing)
        End Sub
        
        ''' <summary>
        ''' When issuing one lookup per id in a loop, using the id itself as userState would clash
        ''' if the same id is requested twice while the first is still pending. Two overlapping
        ''' calls with an equal boxed Integer count as duplicates.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorIdRegistroCambiosAsync(ByVal iIdRegistroCambios As Integer, ByVal userState As Object)
            If (Me.CogeRegistroCambiosPorIdRegistroCambiosOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosPorIdRegistroCambiosOperationCompleted = AddressOf Me.OnCogeRegistroCambiosPorIdRegistroCambiosOperationCompleted
            End If
            ' The one-element array must stay in step with the single parameter of the synchronous
            ' method, which is what Invoke and InvokeAsync use to build the request.
            Me.InvokeAsync("CogeRegistroCambiosPorIdRegistroCambios", New Object() {iIdRegistroCambios}, Me.CogeRegistroCambiosPorIdRegistroCambiosOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the lookup by record id; it follows the same pattern as the other
        ''' handlers.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosPorIdRegistroCambiosOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosPorIdRegistroCambiosCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The subscriber receives sender = Me, so one handler shared by several proxy
                ' instances can still tell which one finished.
                RaiseEvent CogeRegistroCambiosPorIdRegistroCambiosCompleted(Me, New CogeRegistroCambiosPorIdRegistroCambiosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Like the record-id lookup, the module id is a required Integer sent in every request. A
        ''' module with no records is for the service to report in its String reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosPorIdModulo", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosPorIdModulo(ByVal iIdModulo As Integer) As String
            ' Same contract as the lookup by record id: one required Integer, with a String result
            ' taken from results(0).
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosPorIdModulo", New Object() {iIdModulo})
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorIdModuloAsync(ByVal iIdModulo As Integer)
            Me.CogeRegistroCambiosPorIdModuloAsync(iIdModulo, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores the delegate on first use, then starts the module lookup without blocking the
        ''' caller.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorIdModuloAsync(ByVal iIdModulo As Integer, ByVal userState As Object)
            If (Me.CogeRegistroCambiosPorIdModuloOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosPorIdModuloOperationCompleted = AddressOf Me.OnCogeRegistroCambiosPorIdModuloOperationCompleted
            End If
            ' InvokeAsync returns before any network reply. Exceptions from the exchange itself
            ' arrive later through the Error property of the Completed event, not from this call.
            Me.InvokeAsync("CogeRegistroCambiosPorIdModulo", New Object() {iIdModulo}, Me.CogeRegistroCambiosPorIdModuloOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the module lookup.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosPorIdModuloOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosPorIdModuloCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRegistroCambiosPorIdModuloCompleted(Me, New CogeRegistroCambiosPorIdModuloCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A Boolean serializes as the schema values true or false. By contrast, btPublicado in the
        ''' filtered query is a Byte, so the same flag goes out as a number there.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosPorPublicado", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosPorPublicado(ByVal bPublicado As Boolean) As String
            ' This call filters on a Boolean, while the combined filter method takes btPublicado
            ' as a nullable Byte. Any value mapping between the two happens on the service, not
            ' here.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosPorPublicado", New Object() {bPublicado})
            ' Returns the service's String unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Async form without userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorPublicadoAsync(ByVal bPublicado As Boolean)
            Me.CogeRegistroCambiosPorPublicadoAsync(bPublicado, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same delegate caching and InvokeAsync pattern. The Boolean is boxed into the argument
        ''' array.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorPublicadoAsync(ByVal bPublicado As Boolean, ByVal userState As Object)
            If (Me.CogeRegistroCambiosPorPublicadoOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosPorPublicadoOperationCompleted = AddressOf Me.OnCogeRegistroCambiosPorPublicadoOperationCompleted
            End If
            ' Only bPublicado is sent, and it cannot be left empty, unlike btPublicado in the
            ' filtered query.
            Me.InvokeAsync("CogeRegistroCambiosPorPublicado", New Object() {bPublicado}, Me.CogeRegistroCambiosPorPublicadoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the lookup by published flag.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosPorPublicadoOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosPorPublicadoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRegistroCambiosPorPublicadoCompleted(Me, New CogeRegistroCambiosPorPublicadoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The element names come from the parameter names as written, so dfechaPublicacionHasta is
        ''' sent with a lower-case f. VB ignores case, but XML does not, and recasing the parameter
        ''' would change the request the service receives. Both dates are plain Date, not Nullable,
        ''' so they are always sent. Passing Nothing gives 1 January of year 1, which goes out as a
        ''' real date rather than being omitted.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosPorFechaPublicacion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosPorFechaPublicacion(ByVal dFechaPublicacionDesde As Date, ByVal dfechaPublicacionHasta As Date) As String
            ' The from-date comes first and the to-date second. Swapping the two variables
            ' compiles, but it reverses the range that is sent.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosPorFechaPublicacion", New Object() {dFechaPublicacionDesde, dfechaPublicacionHasta})
            ' As with the other queries, the reply text is returned with no local processing.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Two-date async form that adds a Nothing userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorFechaPublicacionAsync(ByVal dFechaPublicacionDesde As Date, ByVal dfechaPublicacionHasta As Date)
            Me.CogeRegistroCambiosPorFechaPublicacionAsync(dFechaPublicacionDesde, dfechaPublicacionHasta, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Date Kind of each argument travels into the serialized value. A Local and a Utc Date
        ''' with the same clock reading can therefore describe different instants to the service.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosPorFechaPublicacionAsync(ByVal dFechaPublicacionDesde As Date, ByVal dfechaPublicacionHasta As Date, ByVal userState As Object)
            If (Me.CogeRegistroCambiosPorFechaPublicacionOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosPorFechaPublicacionOperationCompleted = AddressOf Me.OnCogeRegistroCambiosPorFechaPublicacionOperationCompleted
            End If
            ' The argument order matches the blocking call, so both paths send the same request
            ' for the same inputs.
            Me.InvokeAsync("CogeRegistroCambiosPorFechaPublicacion", New Object() {dFechaPublicacionDesde, dfechaPublicacionHasta}, Me.CogeRegistroCambiosPorFechaPublicacionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the date-range query.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosPorFechaPublicacionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosPorFechaPublicacionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRegistroCambiosPorFechaPublicacionCompleted(Me, New CogeRegistroCambiosPorFechaPublicacionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' One required Integer. Unlike CogeRegistroCambiosMejoras below, this operation takes no
        ''' record id or date range.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosConMejoras", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosConMejoras(ByVal iIdAplicacion As Integer) As String
            ' Only the application id is sent. Any further filtering of the improvement records
            ' happens on the service.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosConMejoras", New Object() {iIdAplicacion})
            ' The String reply is passed back as is.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Single-argument async form without userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosConMejorasAsync(ByVal iIdAplicacion As Integer)
            Me.CogeRegistroCambiosConMejorasAsync(iIdAplicacion, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate, then queues the call. The caller's thread continues at once.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosConMejorasAsync(ByVal iIdAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeRegistroCambiosConMejorasOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosConMejorasOperationCompleted = AddressOf Me.OnCogeRegistroCambiosConMejorasOperationCompleted
            End If
            ' The array holds only the application id, matching the one-parameter signature.
            Me.InvokeAsync("CogeRegistroCambiosConMejoras", New Object() {iIdAplicacion}, Me.CogeRegistroCambiosConMejorasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the query on application id alone.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosConMejorasOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosConMejorasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRegistroCambiosConMejorasCompleted(Me, New CogeRegistroCambiosConMejorasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only iIdAplicacion is required. The other three are Nullable with IsNullable true, so an
        ''' unset value is sent as a nil element. For example, (7, Nothing, someDate, Nothing) sends
        ''' 7, a nil record id, the date and a nil upper bound.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeRegistroCambiosMejoras", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeRegistroCambiosMejoras(ByVal iIdAplicacion As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdRegistroCambios As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dtFechaPublicacionHasta As System.Nullable(Of Date)) As String
            ' The order must match the signature: application, record id, from-date, to-date.
            Dim results() As Object = Me.Invoke("CogeRegistroCambiosMejoras", New Object() {iIdAplicacion, iIdRegistroCambios, dtFechaPublicacionDesde, dtFechaPublicacionHasta})
            ' Returns the service's String without change.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Four-argument async form that adds a Nothing userState.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosMejorasAsync(ByVal iIdAplicacion As Integer, ByVal iIdRegistroCambios As System.Nullable(Of Integer), ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), ByVal dtFechaPublicacionHasta As System.Nullable(Of Date))
            Me.CogeRegistroCambiosMejorasAsync(iIdAplicacion, iIdRegistroCambios, dtFechaPublicacionDesde, dtFechaPublicacionHasta, Nothing)
        End Sub
        
        ''' <summary>
        ''' The Nullable parameters here lack the XmlElement attribute. The argument array is
        ''' serialized against the synchronous method's parameters, so nil handling is the same on
        ''' both paths.
        ''' </summary>
        Public Overloads Sub CogeRegistroCambiosMejorasAsync(ByVal iIdAplicacion As Integer, ByVal iIdRegistroCambios As System.Nullable(Of Integer), ByVal dtFechaPublicacionDesde As System.Nullable(Of Date), ByVal dtFechaPublicacionHasta As System.Nullable(Of Date), ByVal userState As Object)
            If (Me.CogeRegistroCambiosMejorasOperationCompleted Is Nothing) Then
                Me.CogeRegistroCambiosMejorasOperationCompleted = AddressOf Me.OnCogeRegistroCambiosMejorasOperationCompleted
            End If
            ' The same four values in the same order as the synchronous call.
            Me.InvokeAsync("CogeRegistroCambiosMejoras", New Object() {iIdAplicacion, iIdRegistroCambios, dtFechaPublicacionDesde, dtFechaPublicacionHasta}, Me.CogeRegistroCambiosMejorasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for CogeRegistroCambiosMejoras.
        ''' </summary>
        Private Sub OnCogeRegistroCambiosMejorasOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeRegistroCambiosMejorasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeRegistroCambiosMejorasCompleted(Me, New CogeRegistroCambiosMejorasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Unlike most operations here, this one returns an Integer. What that number means is
        ''' defined by the service.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/InsertaRegistroCambiosMejoras", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function InsertaRegistroCambiosMejoras(ByVal iIdRegistroCambios As Integer) As Integer
            ' Sends the record id as the only element. This call has side effects on the service
            ' side; the async form has the same contract.
            Dim results() As Object = Me.Invoke("InsertaRegistroCambiosMejoras", New Object() {iIdRegistroCambios})
            ' An Integer in the response is boxed in results(0). A missing result element would
            ' make CType convert Nothing, which yields 0 in VB rather than an error.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Async insert without userState. A caller that fires several inserts cannot pair replies
        ''' to requests this way.
        ''' </summary>
        Public Overloads Sub InsertaRegistroCambiosMejorasAsync(ByVal iIdRegistroCambios As Integer)
            Me.InsertaRegistroCambiosMejorasAsync(iIdRegistroCambios, Nothing)
        End Sub
        
        ''' <summary>
        ''' For overlapping inserts, pass a distinct userState, such as the record id, while making
        ''' sure no two pending inserts share it.
        ''' </summary>
        Public Overloads Sub InsertaRegistroCambiosMejorasAsync(ByVal iIdRegistroCambios As Integer, ByVal userState As Object)
            If (Me.InsertaRegistroCambiosMejorasOperationCompleted Is Nothing) Then
                Me.InsertaRegistroCambiosMejorasOperationCompleted = AddressOf Me.OnInsertaRegistroCambiosMejorasOperationCompleted
            End If
            ' Same single-element argument array as the blocking call.
            Me.InvokeAsync("InsertaRegistroCambiosMejoras", New Object() {iIdRegistroCambios}, Me.InsertaRegistroCambiosMejorasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the insert. With no subscriber, a failed insert raises nothing, so
        ''' the caller never learns of the error.
        ''' </summary>
        Private Sub OnInsertaRegistroCambiosMejorasOperationCompleted(ByVal arg As Object)
            If (Not (Me.InsertaRegistroCambiosMejorasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent InsertaRegistroCambiosMejorasCompleted(Me, New InsertaRegistroCambiosMejorasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Three required Integers, all always present in the request. The two version numbers are
        ''' sent as separate elements, not as one combined string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeCambiosVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeCambiosVersion(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer) As String
            ' The order is module, then iVersionPrincipal, then iVersionSecundaria. Exchanging the
            ' two version arguments compiles, but it queries a different version.
            Dim results() As Object = Me.Invoke("CogeCambiosVersion", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria})
            ' Returns the reply String unchanged.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Three-argument async form with a Nothing userState.
        ''' </summary>
        Public Overloads Sub CogeCambiosVersionAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer)
            Me.CogeCambiosVersionAsync(iIdModulo, iVersionPrincipal, iVersionSecundaria, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the delegate and queues the version query without blocking.
        ''' </summary>
        Public Overloads Sub CogeCambiosVersionAsync(ByVal iIdModulo As Integer, ByVal iVersionPrincipal As Integer, ByVal iVersionSecundaria As Integer, ByVal userState As Object)
            If (Me.CogeCambiosVersionOperationCompleted Is Nothing) Then
                Me.CogeCambiosVersionOperationCompleted = AddressOf Me.OnCogeCambiosVersionOperationCompleted
            End If
            ' The argument array follows the same order as the blocking call above.
            Me.InvokeAsync("CogeCambiosVersion", New Object() {iIdModulo, iVersionPrincipal, iVersionSecundaria}, Me.CogeCambiosVersionOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion path for the version query. Like every handler in this class, it only runs
        ''' when a subscriber is attached.
        ''' </summary>
        Private Sub OnCogeCambiosVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeCambiosVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' As in the other handlers, the Completed event fires on the captured
                ' synchronization context. A WinForms handler can therefore update controls
                ' directly when the call was started on the UI thread.
                RaiseEvent CogeCambiosVersionCompleted(Me, New CogeCambiosVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
