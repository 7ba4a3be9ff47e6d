' Client-side SOAP calls for license operations on a remote distribution web service, built on
' SoapHttpClientProtocol. Most operations have a blocking function that hands the operation name
' and a positional argument array to Invoke and casts the first returned value, plus an
' event-based async pair. In that pair, a short overload forwards Nothing as userState and a full
' overload calls InvokeAsync. The full overload caches a per-operation completion callback on
' first use; when the call ends, that callback wraps the framework's InvokeCompletedEventArgs in
' an operation-specific args object and raises the matching Completed event. SOAP metadata for
' every call, async ones included, comes from the attributed method whose name is passed as the
' string.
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
        ''' Short form for callers that do not need to tell concurrent calls apart: it passes
        ''' Nothing as userState, so the completed event reports a Nothing UserState.
        ''' </summary>
        Public Overloads Sub ActualizaLicenciaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, ByVal dFechaVida As System.Nullable(Of Date), ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer))
            Me.ActualizaLicenciaAsync(iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the call without blocking. The result, any SOAP fault or transport error, and the
        ''' cancellation flag all arrive later through ActualizaLicenciaCompleted, not as a return
        ''' value or exception here. A non-Nothing userState is the key CancelAsync takes to cancel
        ''' this particular call.
        ''' </summary>
        Public Overloads Sub ActualizaLicenciaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal iIdTipoLicencia As Integer, ByVal iNumero As Integer, ByVal iActiva As Integer, ByVal dFechaVida As System.Nullable(Of Date), ByVal dFechaBaja As System.Nullable(Of Date), ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal sPIN As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer), ByVal userState As Object)
            ' The callback delegate is built once per proxy instance and reused by later calls, so
            ' repeated async calls share one delegate instead of allocating a new one each time.
            If (Me.ActualizaLicenciaOperationCompleted Is Nothing) Then
                Me.ActualizaLicenciaOperationCompleted = AddressOf Me.OnActualizaLicenciaOperationCompleted
            End If
            ' The array order must match the parameter order of the proxy method named by the
            ' string, because the framework serializes the arguments positionally against that
            ' method's signature. Getting it wrong sends values under the wrong element names or
            ' fails to serialize.
            Me.InvokeAsync("ActualizaLicencia", New Object() {iIdLicencia, iIdClienteAplicacion, iIdTipoLicencia, iNumero, iActiva, dFechaVida, dFechaBaja, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, sPIN, dFechaUltimoAcceso, iIdIdentidad}, Me.ActualizaLicenciaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes, on the synchronization context captured when the call
        ''' started (for example the UI thread in a forms application), and adapts the generic
        ''' completion arguments to this operation's own event args type.
        ''' </summary>
        Private Sub OnActualizaLicenciaOperationCompleted(ByVal arg As Object)
            ' Tests the event's hidden backing delegate, which VB names by adding Event to the
            ' event name. With no subscriber, nothing is cast or wrapped and the result is simply
            ' dropped.
            If (Not (Me.ActualizaLicenciaCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync hands its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results carries the deserialized return values in order, Error the fault or
                ' transport exception, Cancelled whether CancelAsync stopped the call, and
                ' UserState the object given to the full async overload.
                RaiseEvent ActualizaLicenciaCompleted(Me, New ActualizaLicenciaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The attribute fixes the SOAP action, the request and response namespaces and the wrapped
        ''' literal style, and the server matches on these. The IsNullable element attributes on the
        ''' date and identity make a Nothing value go out as an explicit nil element instead of
        ''' being left out of the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_Acceso", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_Acceso(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaUltimoAcceso As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdIdentidad As System.Nullable(Of Integer)) As Integer
            ' Invoke blocks until the response arrives and throws a SoapException when the server
            ' returns a fault, so callers of this function see failures as exceptions rather than
            ' as a return code.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_Acceso", New Object() {iIdLicencia, iIdClienteAplicacion, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, dFechaUltimoAcceso, iIdIdentidad})
            ' Only the first slot of results is read because the operation declares a single
            ' Integer return value; the cast relies on the deserializer having already produced an
            ' Integer there.
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState; two such calls in flight at once cannot be told apart in
        ''' the completed handler, since both report Nothing.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_AccesoAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer))
            Me.ActualizaLicencia_AccesoAsync(iIdLicencia, iIdClienteAplicacion, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, dFechaUltimoAcceso, iIdIdentidad, Nothing)
        End Sub
        
        ''' <summary>
        ''' Unlike the blocking function, these parameters carry no XmlElement attributes.
        ''' Serialization still follows the attributes on ActualizaLicencia_Acceso, because
        ''' InvokeAsync resolves the method through the name string. Changing nullability rules
        ''' therefore means editing that function, not this overload.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_AccesoAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal sNombreEquipo As String, ByVal sSO As String, ByVal sVersion As String, ByVal sTotalMemoria As String, ByVal sIP As String, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.ActualizaLicencia_AccesoOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_AccesoOperationCompleted = AddressOf Me.OnActualizaLicencia_AccesoOperationCompleted
            End If
            ' Same nine-value array and order as the blocking call, so both paths send an
            ' identical request body.
            Me.InvokeAsync("ActualizaLicencia_Acceso", New Object() {iIdLicencia, iIdClienteAplicacion, sNombreEquipo, sSO, sVersion, sTotalMemoria, sIP, dFechaUltimoAcceso, iIdIdentidad}, Me.ActualizaLicencia_AccesoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Same adaptation as the other completion handlers: the args are wrapped in
        ''' ActualizaLicencia_AccesoCompletedEventArgs only when a handler is attached.
        ''' </summary>
        Private Sub OnActualizaLicencia_AccesoOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_AccesoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_AccesoCompleted(Me, New ActualizaLicencia_AccesoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes only the license and client-application identifiers. Neither is nullable, so both
        ''' values are always written into the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_CerrarSesion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_CerrarSesion(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer) As Integer
            ' Both identifiers are value-type Integers and cannot be Nothing; an Integer the
            ' caller never set reaches the server as 0.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_CerrarSesion", New Object() {iIdLicencia, iIdClienteAplicacion})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState to the full overload.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_CerrarSesionAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer)
            Me.ActualizaLicencia_CerrarSesionAsync(iIdLicencia, iIdClienteAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_CerrarSesionAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.ActualizaLicencia_CerrarSesionOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_CerrarSesionOperationCompleted = AddressOf Me.OnActualizaLicencia_CerrarSesionOperationCompleted
            End If
            ' The two-element array mirrors ActualizaLicencia_CerrarSesion's signature, and the
            ' cached callback field keeps one delegate per operation.
            Me.InvokeAsync("ActualizaLicencia_CerrarSesion", New Object() {iIdLicencia, iIdClienteAplicacion}, Me.ActualizaLicencia_CerrarSesionOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_CerrarSesionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_CerrarSesionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_CerrarSesionCompleted(Me, New ActualizaLicencia_CerrarSesionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a client-application id and a license count and returns the service's integer
        ''' reply. Nothing on this side checks the count, so zero or negative values go to the
        ''' server unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_NumeroLicenciasContratadas", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_NumeroLicenciasContratadas(ByVal iIdClienteAplicacion As Integer, ByVal iNumeroLicencias As Integer) As Integer
            ' The array order (client application first, count second) follows the declared
            ' parameters; swapping the two Integers would still serialize and would send the
            ' values under each other's names.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_NumeroLicenciasContratadas", New Object() {iIdClienteAplicacion, iNumeroLicencias})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ActualizaLicencia_NumeroLicenciasContratadasAsync(ByVal iIdClienteAplicacion As Integer, ByVal iNumeroLicencias As Integer)
            Me.ActualizaLicencia_NumeroLicenciasContratadasAsync(iIdClienteAplicacion, iNumeroLicencias, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_NumeroLicenciasContratadasAsync(ByVal iIdClienteAplicacion As Integer, ByVal iNumeroLicencias As Integer, ByVal userState As Object)
            If (Me.ActualizaLicencia_NumeroLicenciasContratadasOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_NumeroLicenciasContratadasOperationCompleted = AddressOf Me.OnActualizaLicencia_NumeroLicenciasContratadasOperationCompleted
            End If
            ' Same two values in the same order as the blocking function; the completion arrives
            ' through ActualizaLicencia_NumeroLicenciasContratadasCompleted.
            Me.InvokeAsync("ActualizaLicencia_NumeroLicenciasContratadas", New Object() {iIdClienteAplicacion, iNumeroLicencias}, Me.ActualizaLicencia_NumeroLicenciasContratadasOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_NumeroLicenciasContratadasOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_NumeroLicenciasContratadasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_NumeroLicenciasContratadasCompleted(Me, New ActualizaLicencia_NumeroLicenciasContratadasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Only the last-access date is nullable here. iIdIdentidad and iActivo are plain Integers,
        ''' unlike the nullable identity in ActualizaLicencia_Acceso, so callers must always supply
        ''' values for them.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_FechaVida", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_FechaVida(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer) As Integer
            ' Example: license 5, client application 12, no date, identity 3 and active 1 build
            ' {5, 12, Nothing, 3, 1}, and the Nothing date is written as a nil element.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_FechaVida", New Object() {iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_FechaVidaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer)
            Me.ActualizaLicencia_FechaVidaAsync(iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_FechaVidaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer, ByVal userState As Object)
            If (Me.ActualizaLicencia_FechaVidaOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_FechaVidaOperationCompleted = AddressOf Me.OnActualizaLicencia_FechaVidaOperationCompleted
            End If
            ' The five values keep the blocking function's order, including the nullable date in
            ' third position.
            Me.InvokeAsync("ActualizaLicencia_FechaVida", New Object() {iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo}, Me.ActualizaLicencia_FechaVidaOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_FechaVidaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_FechaVidaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_FechaVidaCompleted(Me, New ActualizaLicencia_FechaVidaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Extends ActualizaLicencia_FechaVida with two version strings after iActivo. The strings
        ''' are not marked nullable, so a Nothing string is omitted from the request rather than
        ''' sent as nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_FechaVidaVersion", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_FechaVidaVersion(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer, ByVal sVersionPrograma As String, ByVal sVersionBaseDatos As String) As Integer
            ' The program and database version strings occupy the last two array positions,
            ' matching their place in the signature; both are Strings, so reversing them would go
            ' unnoticed at run time.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_FechaVidaVersion", New Object() {iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo, sVersionPrograma, sVersionBaseDatos})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_FechaVidaVersionAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer, ByVal sVersionPrograma As String, ByVal sVersionBaseDatos As String)
            Me.ActualizaLicencia_FechaVidaVersionAsync(iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo, sVersionPrograma, sVersionBaseDatos, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_FechaVidaVersionAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal dFechaUltimoAcceso As System.Nullable(Of Date), ByVal iIdIdentidad As Integer, ByVal iActivo As Integer, ByVal sVersionPrograma As String, ByVal sVersionBaseDatos As String, ByVal userState As Object)
            If (Me.ActualizaLicencia_FechaVidaVersionOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_FechaVidaVersionOperationCompleted = AddressOf Me.OnActualizaLicencia_FechaVidaVersionOperationCompleted
            End If
            ' The seven values follow the blocking function's order exactly.
            Me.InvokeAsync("ActualizaLicencia_FechaVidaVersion", New Object() {iIdLicencia, iIdClienteAplicacion, dFechaUltimoAcceso, iIdIdentidad, iActivo, sVersionPrograma, sVersionBaseDatos}, Me.ActualizaLicencia_FechaVidaVersionOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_FechaVidaVersionOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_FechaVidaVersionCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_FechaVidaVersionCompleted(Me, New ActualizaLicencia_FechaVidaVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same two-identifier shape as ActualizaLicencia_CerrarSesion but a different SOAP action.
        ''' Swapping the name strings between the two would silently call the other server operation
        ''' with identical arguments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_DarBaja", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_DarBaja(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer) As Integer
            ' Blocks until the service answers; a fault surfaces as an exception here.
            Dim results() As Object = Me.Invoke("ActualizaLicencia_DarBaja", New Object() {iIdLicencia, iIdClienteAplicacion})
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub ActualizaLicencia_DarBajaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer)
            Me.ActualizaLicencia_DarBajaAsync(iIdLicencia, iIdClienteAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_DarBajaAsync(ByVal iIdLicencia As Integer, ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.ActualizaLicencia_DarBajaOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_DarBajaOperationCompleted = AddressOf Me.OnActualizaLicencia_DarBajaOperationCompleted
            End If
            ' The two identifiers follow the blocking function's order, and completion is reported
            ' through ActualizaLicencia_DarBajaCompleted.
            Me.InvokeAsync("ActualizaLicencia_DarBaja", New Object() {iIdLicencia, iIdClienteAplicacion}, Me.ActualizaLicencia_DarBajaOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_DarBajaOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_DarBajaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_DarBajaCompleted(Me, New ActualizaLicencia_DarBajaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Needs only the client-application id; the integer reply is passed back unchanged.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ActualizaLicencia_Reorganizar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ActualizaLicencia_Reorganizar(ByVal iIdClienteAplicacion As Integer) As Integer
            Dim results() As Object = Me.Invoke("ActualizaLicencia_Reorganizar", New Object() {iIdClienteAplicacion})
            Return CType(results(0),Integer)
        End Function
        
        ''' <summary>
        ''' Forwards Nothing as userState.
        ''' </summary>
        Public Overloads Sub ActualizaLicencia_ReorganizarAsync(ByVal iIdClienteAplicacion As Integer)
            Me.ActualizaLicencia_ReorganizarAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub ActualizaLicencia_ReorganizarAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.ActualizaLicencia_ReorganizarOperationCompleted Is Nothing) Then
                Me.ActualizaLicencia_ReorganizarOperationCompleted = AddressOf Me.OnActualizaLicencia_ReorganizarOperationCompleted
            End If
            Me.InvokeAsync("ActualizaLicencia_Reorganizar", New Object() {iIdClienteAplicacion}, Me.ActualizaLicencia_ReorganizarOperationCompleted, userState)
        End Sub
        
        Private Sub OnActualizaLicencia_ReorganizarOperationCompleted(ByVal arg As Object)
            If (Not (Me.ActualizaLicencia_ReorganizarCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent ActualizaLicencia_ReorganizarCompleted(Me, New ActualizaLicencia_ReorganizarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Every filter is a nullable, nil-capable element, so any combination can be left as
        ''' Nothing and is sent as an explicit nil, leaving it to the service how a nil filter is
        ''' treated. The reply is a string rather than a typed object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeLicencias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeLicencias(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdLicenciaGlobal As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdTipoLicencia As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iActiva As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdCliente As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdAplicacion As System.Nullable(Of Integer), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaCreacionDesde As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal dFechaCreacionHasta As System.Nullable(Of Date), <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal iIdClienteAplicacion As System.Nullable(Of Integer)) As String
            ' Example: with only iIdCliente 7 and iActiva 1 set, the array is {Nothing, Nothing,
            ' 1, 7, Nothing, Nothing, Nothing, Nothing}. iActiva comes before iIdCliente, and the
            ' creation-date range is two independent bounds, either of which may be Nothing.
            Dim results() As Object = Me.Invoke("CogeLicencias", New Object() {iIdLicenciaGlobal, iIdTipoLicencia, iActiva, iIdCliente, iIdAplicacion, dFechaCreacionDesde, dFechaCreacionHasta, iIdClienteAplicacion})
            ' The reply is returned as raw text; interpreting its content is left to the caller.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' These parameters lack the nullable attributes, but serialization follows the attributed
        ''' CogeLicencias function through the name string.
        ''' </summary>
        Public Overloads Sub CogeLicenciasAsync(ByVal iIdLicenciaGlobal As System.Nullable(Of Integer), ByVal iIdTipoLicencia As System.Nullable(Of Integer), ByVal iActiva As System.Nullable(Of Integer), ByVal iIdCliente As System.Nullable(Of Integer), ByVal iIdAplicacion As System.Nullable(Of Integer), ByVal dFechaCreacionDesde As System.Nullable(Of Date), ByVal dFechaCreacionHasta As System.Nullable(Of Date), ByVal iIdClienteAplicacion As System.Nullable(Of Integer))
            Me.CogeLicenciasAsync(iIdLicenciaGlobal, iIdTipoLicencia, iActiva, iIdCliente, iIdAplicacion, dFechaCreacionDesde, dFechaCreacionHasta, iIdClienteAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub CogeLicenciasAsync(ByVal iIdLicenciaGlobal As System.Nullable(Of Integer), ByVal iIdTipoLicencia As System.Nullable(Of Integer), ByVal iActiva As System.Nullable(Of Integer), ByVal iIdCliente As System.Nullable(Of Integer), ByVal iIdAplicacion As System.Nullable(Of Integer), ByVal dFechaCreacionDesde As System.Nullable(Of Date), ByVal dFechaCreacionHasta As System.Nullable(Of Date), ByVal iIdClienteAplicacion As System.Nullable(Of Integer), ByVal userState As Object)
            If (Me.CogeLicenciasOperationCompleted Is Nothing) Then
                Me.CogeLicenciasOperationCompleted = AddressOf Me.OnCogeLicenciasOperationCompleted
            End If
            ' The eight-element array must keep CogeLicencias's order. Swapping two adjacent
            ' Nullable(Of Integer) filters here would still serialize without error and send the
            ' wrong filters.
            Me.InvokeAsync("CogeLicencias", New Object() {iIdLicenciaGlobal, iIdTipoLicencia, iActiva, iIdCliente, iIdAplicacion, dFechaCreacionDesde, dFechaCreacionHasta, iIdClienteAplicacion}, Me.CogeLicenciasOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The string reply reaches subscribers inside CogeLicenciasCompletedEventArgs, built from
        ''' Results.
        ''' </summary>
        Private Sub OnCogeLicenciasOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeLicenciasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeLicenciasCompleted(Me, New CogeLicenciasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Requests data for one client application and returns the service's string reply without
        ''' inspecting it.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeDatosNecesarios_Licencias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeDatosNecesarios_Licencias(ByVal iIdClienteAplicacion As Integer) As String
            ' The single Integer id is the only array element.
            Dim results() As Object = Me.Invoke("CogeDatosNecesarios_Licencias", New Object() {iIdClienteAplicacion})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub CogeDatosNecesarios_LicenciasAsync(ByVal iIdClienteAplicacion As Integer)
            Me.CogeDatosNecesarios_LicenciasAsync(iIdClienteAplicacion, Nothing)
        End Sub
        
        Public Overloads Sub CogeDatosNecesarios_LicenciasAsync(ByVal iIdClienteAplicacion As Integer, ByVal userState As Object)
            If (Me.CogeDatosNecesarios_LicenciasOperationCompleted Is Nothing) Then
                Me.CogeDatosNecesarios_LicenciasOperationCompleted = AddressOf Me.OnCogeDatosNecesarios_LicenciasOperationCompleted
            End If
            ' The array and order match the blocking function; completion is reported through
            ' CogeDatosNecesarios_LicenciasCompleted.
            Me.InvokeAsync("CogeDatosNecesarios_Licencias", New Object() {iIdClienteAplicacion}, Me.CogeDatosNecesarios_LicenciasOperationCompleted, userState)
        End Sub
        
        Private Sub OnCogeDatosNecesarios_LicenciasOperationCompleted(ByVal arg As Object)
            If (Not (Me.CogeDatosNecesarios_LicenciasCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent CogeDatosNecesarios_LicenciasCompleted(Me, New CogeDatosNecesarios_LicenciasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Looks licenses up by PIN string alone. sPIN has no nullable attribute, so passing
        ''' Nothing omits the element from the request instead of sending nil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeLicencias_PorPin", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function CogeLicencias_PorPin(ByVal sPIN As String) As String
            ' Blocks the calling thread until the service replies or the proxy's configured
            ' Timeout expires.
            Dim results() As Object = Me.Invoke("CogeLicencias_PorPin", New Object() {sPIN})
            ' The first result slot is cast to String with no further checks on its content.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
