' Remote SOAP operations are exposed here as blocking functions, as ...Async subs paired with
' ...Completed events, or both. The blocking path hands an operation name and an ordered argument
' array to Invoke and casts element 0 of the reply. The asynchronous path builds one
' SendOrPostCallback per operation on first use and passes it to InvokeAsync. When the call ends,
' that callback rewraps the framework's InvokeCompletedEventArgs into an operation-specific args
' object and raises the event. The callback fields and events are the only per-instance state the
' class adds. The event-args classes below keep the raw result array and release element 0 through
' Result only after checking for an error or cancellation.
Imports System.Web.Services.Protocols
Namespace com.zalmevia.tecnodistribucion

Partial Public Class DistribucionSrv
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

    ''' <summary>
    ''' Each operation has one SendOrPostCallback field, Nothing until its first ...Async call.
    ''' After that, all later calls of that operation on this instance share it.
    ''' </summary>
    Private ClienteAplicacion_Comprobar_OnixOperationCompleted As System.Threading.SendOrPostCallback

    Private ClienteAplicacion_Comprobar_AliasOperationCompleted As System.Threading.SendOrPostCallback

    Private ClienteAplicacion_Comprobar_OnixVPNOperationCompleted As System.Threading.SendOrPostCallback

    Private ClienteAplicacion_Update_AliasOperationCompleted As System.Threading.SendOrPostCallback

    Private AutentificarOperationCompleted As System.Threading.SendOrPostCallback

    Private Contacto_Agregar_DevuelveIdDescargaOperationCompleted As System.Threading.SendOrPostCallback

    Private CogeContacto_PorIdDescargaOperationCompleted As System.Threading.SendOrPostCallback

    Private Facturar_OnixProOperationCompleted As System.Threading.SendOrPostCallback

    Private Facturar_OnixPro_ConsultaOperationCompleted As System.Threading.SendOrPostCallback

    Private MueveBaseDatosOperationCompleted As System.Threading.SendOrPostCallback

    Private RestauraBackUpOperationCompleted As System.Threading.SendOrPostCallback

    ''' <summary>
    ''' There is one event per operation, raised from the matching On...OperationCompleted callback.
    ''' Handlers must be attached before the reply arrives, because a completion with no subscriber
    ''' is dropped.
    ''' </summary>
    Public Event ClienteAplicacion_Comprobar_OnixCompleted As ClienteAplicacion_Comprobar_OnixCompletedEventHandler

    Public Event ClienteAplicacion_Comprobar_AliasCompleted As ClienteAplicacion_Comprobar_AliasCompletedEventHandler

    Public Event ClienteAplicacion_Comprobar_OnixVPNCompleted As ClienteAplicacion_Comprobar_OnixVPNCompletedEventHandler

    Public Event ClienteAplicacion_Update_AliasCompleted As ClienteAplicacion_Update_AliasCompletedEventHandler

    Public Event AutentificarCompleted As AutentificarCompletedEventHandler

    Public Event Contacto_Agregar_DevuelveIdDescargaCompleted As Contacto_Agregar_DevuelveIdDescargaCompletedEventHandler

    Public Event CogeContacto_PorIdDescargaCompleted As CogeContacto_PorIdDescargaCompletedEventHandler

    Public Event Facturar_OnixProCompleted As Facturar_OnixProCompletedEventHandler

    Public Event Facturar_OnixPro_ConsultaCompleted As Facturar_OnixPro_ConsultaCompletedEventHandler

    Public Event MueveBaseDatosCompleted As MueveBaseDatosCompletedEventHandler

    Public Event RestauraBackUpCompleted As RestauraBackUpCompletedEventHandler

    ''' <summary>
    ''' Starts the remote check without blocking. iIdAplicacion and sCodigo travel as the first and
    ''' second SOAP arguments. userState comes back unchanged in the completed event and is the
    ''' object CancelAsync matches to abort this call.
    ''' </summary>
    Public Overloads Sub ClienteAplicacion_Comprobar_OnixAsync(ByVal iIdAplicacion As Integer, ByVal sCodigo As String, ByVal userState As Object)
        ' The delegate is built on first use and kept in the field, so every later call reuses the
        ' same callback. Two threads arriving together can at most build the same delegate twice.
        If (Me.ClienteAplicacion_Comprobar_OnixOperationCompleted Is Nothing) Then
            Me.ClienteAplicacion_Comprobar_OnixOperationCompleted = AddressOf Me.OnClienteAplicacion_Comprobar_OnixOperationCompleted
        End If
        ' InvokeAsync returns at once. The array order must follow the parameter order of the SOAP
        ' method named by the string, because values are serialized by position. The callback
        ' later runs through the synchronization context that was current when this line executed,
        ' so a UI caller receives its event on its own thread.
        Me.InvokeAsync("ClienteAplicacion_Comprobar_Onix", New Object() {iIdAplicacion, sCodigo}, Me.ClienteAplicacion_Comprobar_OnixOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Receives the framework's completion object typed as Object. It runs once for each call that
    ''' finishes, fails or is cancelled.
    ''' </summary>
    Private Sub OnClienteAplicacion_Comprobar_OnixOperationCompleted(ByVal arg As Object)
        ' ClienteAplicacion_Comprobar_OnixCompletedEvent is the hidden backing field VB creates
        ' for the event. When nobody has subscribed it is Nothing, and the outcome is discarded
        ' without building an args object.
        If (Not (Me.ClienteAplicacion_Comprobar_OnixCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, so this cast matches
            ' what the framework passes in.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All four parts are passed on as they are. When Error is set, Results may carry no
            ' value, which is why the typed args defer reading it until Result is requested.
            RaiseEvent ClienteAplicacion_Comprobar_OnixCompleted(Me, New ClienteAplicacion_Comprobar_OnixCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The SOAP action and the request and response namespaces come from this attribute. Literal
    ''' with Wrapped sends the arguments inside one element named after the operation, each as a
    ''' child element named after its parameter.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClienteAplicacion_Comprobar_Alias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ClienteAplicacion_Comprobar_Alias(ByVal sAlias As String) As String
        ' Invoke blocks until the reply arrives and locates this function by the name string to
        ' read its attribute, so the string must stay equal to the function name. A server fault
        ' surfaces as SoapException and a transport failure as WebException.
        Dim results() As Object = Me.Invoke("ClienteAplicacion_Comprobar_Alias", New Object() {sAlias})
        ' The service's return value is element 0 of the results array. An absent string value
        ' comes back as Nothing.
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' This overload passes Nothing as userState, so the completed event reports UserState as
    ''' Nothing.
    ''' </summary>
    Public Overloads Sub ClienteAplicacion_Comprobar_AliasAsync(ByVal sAlias As String)
        Me.ClienteAplicacion_Comprobar_AliasAsync(sAlias, Nothing)
    End Sub

    ''' <summary>
    ''' Same lazy-callback pattern as the other ...Async subs. sAlias is the single SOAP argument.
    ''' </summary>
    Public Overloads Sub ClienteAplicacion_Comprobar_AliasAsync(ByVal sAlias As String, ByVal userState As Object)
        If (Me.ClienteAplicacion_Comprobar_AliasOperationCompleted Is Nothing) Then
            Me.ClienteAplicacion_Comprobar_AliasOperationCompleted = AddressOf Me.OnClienteAplicacion_Comprobar_AliasOperationCompleted
        End If
        Me.InvokeAsync("ClienteAplicacion_Comprobar_Alias", New Object() {sAlias}, Me.ClienteAplicacion_Comprobar_AliasOperationCompleted, userState)
    End Sub

    ''' <summary>
    ''' Only reads the outcome and raises the alias event. The string result is unpacked later by
    ''' the args object.
    ''' </summary>
    Private Sub OnClienteAplicacion_Comprobar_AliasOperationCompleted(ByVal arg As Object)
        If (Not (Me.ClienteAplicacion_Comprobar_AliasCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ClienteAplicacion_Comprobar_AliasCompleted(Me, New ClienteAplicacion_Comprobar_AliasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Same call shape as ClienteAplicacion_Comprobar_OnixAsync: an integer id and a code, in that
    ''' order. This form, however, blocks and returns the reply string.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClienteAplicacion_Comprobar_OnixVPN", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ClienteAplicacion_Comprobar_OnixVPN(ByVal iIdAplicacion As Integer, ByVal sCodigo As String) As String
        ' The element names on the wire come from the parameter names iIdAplicacion and sCodigo.
        ' Renaming them changes the request the server sees.
        Dim results() As Object = Me.Invoke("ClienteAplicacion_Comprobar_OnixVPN", New Object() {iIdAplicacion, sCodigo})
        Return CType(results(0), String)
    End Function

    ''' <summary>
    ''' Forwards with userState Nothing.
    ''' </summary>
    Public Overloads Sub ClienteAplicacion_Comprobar_OnixVPNAsync(ByVal iIdAplicacion As Integer, ByVal sCodigo As String)
        Me.ClienteAplicacion_Comprobar_OnixVPNAsync(iIdAplicacion, sCodigo, Nothing)
    End Sub

    Public Overloads Sub ClienteAplicacion_Comprobar_OnixVPNAsync(ByVal iIdAplicacion As Integer, ByVal sCodigo As String, ByVal userState As Object)
        If (Me.ClienteAplicacion_Comprobar_OnixVPNOperationCompleted Is Nothing) Then
            Me.ClienteAplicacion_Comprobar_OnixVPNOperationCompleted = AddressOf Me.OnClienteAplicacion_Comprobar_OnixVPNOperationCompleted
        End If
        ' The argument array mirrors the blocking form exactly, so both paths send an identical
        ' request.
        Me.InvokeAsync("ClienteAplicacion_Comprobar_OnixVPN", New Object() {iIdAplicacion, sCodigo}, Me.ClienteAplicacion_Comprobar_OnixVPNOperationCompleted, userState)
    End Sub

    Private Sub OnClienteAplicacion_Comprobar_OnixVPNOperationCompleted(ByVal arg As Object)
        If (Not (Me.ClienteAplicacion_Comprobar_OnixVPNCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ClienteAplicacion_Comprobar_OnixVPNCompleted(Me, New ClienteAplicacion_Comprobar_OnixVPNCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' The response is a single string element, read back as element 0 below.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/ClienteAplicacion_Update_Alias", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function ClienteAplicacion_Update_Alias(ByVal iIdClienteAplicacion As Integer, ByVal sAlias As String) As String
        ' iIdClienteAplicacion goes first and sAlias second. Swapping them in the array would send
        ' an integer where the service expects the alias and the reverse.
        Dim results() As Object = Me.Invoke("ClienteAplicacion_Update_Alias", New Object() {iIdClienteAplicacion, sAlias})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub ClienteAplicacion_Update_AliasAsync(ByVal iIdClienteAplicacion As Integer, ByVal sAlias As String)
        Me.ClienteAplicacion_Update_AliasAsync(iIdClienteAplicacion, sAlias, Nothing)
    End Sub

    Public Overloads Sub ClienteAplicacion_Update_AliasAsync(ByVal iIdClienteAplicacion As Integer, ByVal sAlias As String, ByVal userState As Object)
        If (Me.ClienteAplicacion_Update_AliasOperationCompleted Is Nothing) Then
            Me.ClienteAplicacion_Update_AliasOperationCompleted = AddressOf Me.OnClienteAplicacion_Update_AliasOperationCompleted
        End If
        ' The operation name string must match the function declared above so InvokeAsync can read
        ' the same SOAP attribute.
        Me.InvokeAsync("ClienteAplicacion_Update_Alias", New Object() {iIdClienteAplicacion, sAlias}, Me.ClienteAplicacion_Update_AliasOperationCompleted, userState)
    End Sub

    Private Sub OnClienteAplicacion_Update_AliasOperationCompleted(ByVal arg As Object)
        If (Not (Me.ClienteAplicacion_Update_AliasCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent ClienteAplicacion_Update_AliasCompleted(Me, New ClienteAplicacion_Update_AliasCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Returns Boolean rather than String, so the reply element is deserialized as xsd boolean.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Autentificar", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Autentificar(ByVal sContraseña As String) As Boolean
        ' sContraseña is sent as the single element inside the wrapped request.
        Dim results() As Object = Me.Invoke("Autentificar", New Object() {sContraseña})
        ' CType of a missing Boolean value gives False, so a reply without a value reads the same
        ' as a negative answer.
        Return CType(results(0), Boolean)
    End Function

    Public Overloads Sub AutentificarAsync(ByVal sContraseña As String)
        Me.AutentificarAsync(sContraseña, Nothing)
    End Sub

    ''' <summary>
    ''' The Boolean outcome reaches subscribers through the AutentificarCompleted event args, not
    ''' through this sub.
    ''' </summary>
    Public Overloads Sub AutentificarAsync(ByVal sContraseña As String, ByVal userState As Object)
        If (Me.AutentificarOperationCompleted Is Nothing) Then
            Me.AutentificarOperationCompleted = AddressOf Me.OnAutentificarOperationCompleted
        End If
        Me.InvokeAsync("Autentificar", New Object() {sContraseña}, Me.AutentificarOperationCompleted, userState)
    End Sub

    Private Sub OnAutentificarOperationCompleted(ByVal arg As Object)
        If (Not (Me.AutentificarCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent AutentificarCompleted(Me, New AutentificarCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Twelve parameters, each becoming a child element of the wrapped request under its own name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Contacto_Agregar_DevuelveIdDescarga", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Contacto_Agregar_DevuelveIdDescarga(ByVal sNombre As String, ByVal sApellidos As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal sCargo As String, ByVal sDepartamento As String, ByVal sEmpresa As String) As String
        ' The twelve values go in the exact order of the signature: ten strings and two integers.
        ' iIdPais and iIdProvincia sit fourth and fifth, so inserting a field elsewhere shifts
        ' every later position.
        Dim results() As Object = Me.Invoke("Contacto_Agregar_DevuelveIdDescarga", New Object() {sNombre, sApellidos, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, sCargo, sDepartamento, sEmpresa})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub Contacto_Agregar_DevuelveIdDescargaAsync(ByVal sNombre As String, ByVal sApellidos As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal sCargo As String, ByVal sDepartamento As String, ByVal sEmpresa As String)
        Me.Contacto_Agregar_DevuelveIdDescargaAsync(sNombre, sApellidos, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, sCargo, sDepartamento, sEmpresa, Nothing)
    End Sub

    Public Overloads Sub Contacto_Agregar_DevuelveIdDescargaAsync(ByVal sNombre As String, ByVal sApellidos As String, ByVal sDireccion As String, ByVal iIdPais As Integer, ByVal iIdProvincia As Integer, ByVal sPoblacion As String, ByVal sTelefono As String, ByVal sEmail As String, ByVal sCP As String, ByVal sCargo As String, ByVal sDepartamento As String, ByVal sEmpresa As String, ByVal userState As Object)
        If (Me.Contacto_Agregar_DevuelveIdDescargaOperationCompleted Is Nothing) Then
            Me.Contacto_Agregar_DevuelveIdDescargaOperationCompleted = AddressOf Me.OnContacto_Agregar_DevuelveIdDescargaOperationCompleted
        End If
        ' The same twelve-element array as the blocking call, followed by the callback and
        ' userState.
        Me.InvokeAsync("Contacto_Agregar_DevuelveIdDescarga", New Object() {sNombre, sApellidos, sDireccion, iIdPais, iIdProvincia, sPoblacion, sTelefono, sEmail, sCP, sCargo, sDepartamento, sEmpresa}, Me.Contacto_Agregar_DevuelveIdDescargaOperationCompleted, userState)
    End Sub

    Private Sub OnContacto_Agregar_DevuelveIdDescargaOperationCompleted(ByVal arg As Object)
        If (Not (Me.Contacto_Agregar_DevuelveIdDescargaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Contacto_Agregar_DevuelveIdDescargaCompleted(Me, New Contacto_Agregar_DevuelveIdDescargaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Takes a string key and returns an integer, the reverse of the types used by
    ''' Contacto_Agregar_DevuelveIdDescarga.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/CogeContacto_PorIdDescarga", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function CogeContacto_PorIdDescarga(ByVal sIdDescarga As String) As Integer
        Dim results() As Object = Me.Invoke("CogeContacto_PorIdDescarga", New Object() {sIdDescarga})
        ' CType of a missing Integer value gives 0, so an empty reply is indistinguishable from a
        ' returned 0.
        Return CType(results(0), Integer)
    End Function

    Public Overloads Sub CogeContacto_PorIdDescargaAsync(ByVal sIdDescarga As String)
        Me.CogeContacto_PorIdDescargaAsync(sIdDescarga, Nothing)
    End Sub

    Public Overloads Sub CogeContacto_PorIdDescargaAsync(ByVal sIdDescarga As String, ByVal userState As Object)
        If (Me.CogeContacto_PorIdDescargaOperationCompleted Is Nothing) Then
            Me.CogeContacto_PorIdDescargaOperationCompleted = AddressOf Me.OnCogeContacto_PorIdDescargaOperationCompleted
        End If
        Me.InvokeAsync("CogeContacto_PorIdDescarga", New Object() {sIdDescarga}, Me.CogeContacto_PorIdDescargaOperationCompleted, userState)
    End Sub

    Private Sub OnCogeContacto_PorIdDescargaOperationCompleted(ByVal arg As Object)
        If (Not (Me.CogeContacto_PorIdDescargaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CogeContacto_PorIdDescargaCompleted(Me, New CogeContacto_PorIdDescargaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' An operation with no parameters. The wrapped request element is sent empty.
    ''' </summary>
    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Facturar_OnixPro", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Facturar_OnixPro() As String
        ' New Object(-1) {} declares an upper bound of -1, which makes a zero-length array, so no
        ' argument elements are serialized.
        Dim results() As Object = Me.Invoke("Facturar_OnixPro", New Object(-1) {})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub Facturar_OnixProAsync()
        Me.Facturar_OnixProAsync(Nothing)
    End Sub

    Public Overloads Sub Facturar_OnixProAsync(ByVal userState As Object)
        If (Me.Facturar_OnixProOperationCompleted Is Nothing) Then
            Me.Facturar_OnixProOperationCompleted = AddressOf Me.OnFacturar_OnixProOperationCompleted
        End If
        ' Uses the same empty argument array as the blocking call. Only userState tells concurrent
        ' runs of this operation apart.
        Me.InvokeAsync("Facturar_OnixPro", New Object(-1) {}, Me.Facturar_OnixProOperationCompleted, userState)
    End Sub

    Private Sub OnFacturar_OnixProOperationCompleted(ByVal arg As Object)
        If (Not (Me.Facturar_OnixProCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Facturar_OnixProCompleted(Me, New Facturar_OnixProCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/Facturar_OnixPro_Consulta", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function Facturar_OnixPro_Consulta(ByVal IdClienteAplicacion As Integer) As String
        ' IdClienteAplicacion is the only argument, and the reply is element 0 read as a string.
        Dim results() As Object = Me.Invoke("Facturar_OnixPro_Consulta", New Object() {IdClienteAplicacion})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub Facturar_OnixPro_ConsultaAsync(ByVal IdClienteAplicacion As Integer)
        Me.Facturar_OnixPro_ConsultaAsync(IdClienteAplicacion, Nothing)
    End Sub

    Public Overloads Sub Facturar_OnixPro_ConsultaAsync(ByVal IdClienteAplicacion As Integer, ByVal userState As Object)
        If (Me.Facturar_OnixPro_ConsultaOperationCompleted Is Nothing) Then
            Me.Facturar_OnixPro_ConsultaOperationCompleted = AddressOf Me.OnFacturar_OnixPro_ConsultaOperationCompleted
        End If
        ' The integer is boxed into the array, and InvokeAsync serializes it by position just like
        ' the blocking path.
        Me.InvokeAsync("Facturar_OnixPro_Consulta", New Object() {IdClienteAplicacion}, Me.Facturar_OnixPro_ConsultaOperationCompleted, userState)
    End Sub

    Private Sub OnFacturar_OnixPro_ConsultaOperationCompleted(ByVal arg As Object)
        If (Not (Me.Facturar_OnixPro_ConsultaCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent Facturar_OnixPro_ConsultaCompleted(Me, New Facturar_OnixPro_ConsultaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/MueveBaseDatos", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function MueveBaseDatos(ByVal IdClienteAplicacion As Integer) As String
        ' Same one-integer request as Facturar_OnixPro_Consulta, sent under a different operation
        ' name and SOAP action.
        Dim results() As Object = Me.Invoke("MueveBaseDatos", New Object() {IdClienteAplicacion})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub MueveBaseDatosAsync(ByVal IdClienteAplicacion As Integer)
        Me.MueveBaseDatosAsync(IdClienteAplicacion, Nothing)
    End Sub

    Public Overloads Sub MueveBaseDatosAsync(ByVal IdClienteAplicacion As Integer, ByVal userState As Object)
        If (Me.MueveBaseDatosOperationCompleted Is Nothing) Then
            Me.MueveBaseDatosOperationCompleted = AddressOf Me.OnMueveBaseDatosOperationCompleted
        End If
        ' A cancelled or failed move is still reported through MueveBaseDatosCompleted, with
        ' Cancelled or Error set instead of a usable result.
        Me.InvokeAsync("MueveBaseDatos", New Object() {IdClienteAplicacion}, Me.MueveBaseDatosOperationCompleted, userState)
    End Sub

    Private Sub OnMueveBaseDatosOperationCompleted(ByVal arg As Object)
        If (Not (Me.MueveBaseDatosCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent MueveBaseDatosCompleted(Me, New MueveBaseDatosCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/RestauraBackUp", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)> _
    Public Function RestauraBackUp(ByVal BaseDatos As String, ByVal NombreArchivo As String) As String
        ' BaseDatos goes first and NombreArchivo second. Both are strings, so swapping them would
        ' not be rejected before the request reaches the server.
        Dim results() As Object = Me.Invoke("RestauraBackUp", New Object() {BaseDatos, NombreArchivo})
        Return CType(results(0), String)
    End Function

    Public Overloads Sub RestauraBackUpAsync(ByVal BaseDatos As String, ByVal NombreArchivo As String)
        Me.RestauraBackUpAsync(BaseDatos, NombreArchivo, Nothing)
    End Sub

    Public Overloads Sub RestauraBackUpAsync(ByVal BaseDatos As String, ByVal NombreArchivo As String, ByVal userState As Object)
        If (Me.RestauraBackUpOperationCompleted Is Nothing) Then
            Me.RestauraBackUpOperationCompleted = AddressOf Me.OnRestauraBackUpOperationCompleted
        End If
        ' The userState passed here is returned in RestauraBackUpCompletedEventArgs and can be
        ' given to CancelAsync to stop this call.
        Me.InvokeAsync("RestauraBackUp", New Object() {BaseDatos, NombreArchivo}, Me.RestauraBackUpOperationCompleted, userState)
    End Sub

    Private Sub OnRestauraBackUpOperationCompleted(ByVal arg As Object)
        ' As with every callback here, no args object is created unless a handler is attached.
        If (Not (Me.RestauraBackUpCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent RestauraBackUpCompleted(Me, New RestauraBackUpCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub

    ''' <summary>
    ''' Shadows hides the base CancelAsync behind an identical signature. A pending call started
    ''' with the same userState is aborted, and its completed event reports Cancelled = True, so
    ''' reading Result there throws.
    ''' </summary>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        MyBase.CancelAsync(userState)
    End Sub

    ''' <summary>
    ''' Reports whether url names the local machine by host name on a port of 1024 or above.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing, or the String.Empty instance itself, returns False before any parsing is
        ' attempted.
        If ((url Is Nothing) _
                    OrElse (url Is String.Empty)) Then
            Return False
        End If
        ' New Uri requires an absolute URI and throws UriFormatException for a relative or
        ' malformed string.
        Dim wsUri As System.Uri = New System.Uri(url)
        If ((wsUri.Port >= 1024) _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            Return True
        End If
        Return False
    End Function
End Class

''' <summary>
''' Carries the string outcome of an asynchronous call to a handler. It adds only the result array
''' to what AsyncCompletedEventArgs already holds.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class HelloWorldCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' The raw array from the completed call, kept private so the value is reachable only through
    ''' Result after the error check.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' The Friend constructor limits creation to this assembly. The exception, cancelled flag and
    ''' userState go to the base class, which exposes them as Error, Cancelled and UserState.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Reading this property is what surfaces a failure. The event itself is raised even when the
    ''' call did not succeed.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            ' RaiseExceptionIfNecessary throws TargetInvocationException wrapping Error when the
            ' call failed, and InvalidOperationException when it was cancelled. Only after both
            ' checks pass is element 0 read.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Same structure as HelloWorldCompletedEventArgs: a private result array and a guarded string
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTodoModulosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Element 0 is cast with CType, so a Nothing reply yields Nothing rather than an empty string.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Holds a string result behind the same error-and-cancel check as the classes around it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeModulosPorIdAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Identical layout to CogeModulosPorIdAplicacionCompletedEventArgs. Only the class name differs,
''' which lets a handler signature name this type specifically.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class CogeModulosPorIdAplicacionConVersionesBetaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Another string-result args class. Result is guarded by RaiseExceptionIfNecessary in the same
''' way.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeModulosPorIdAplicacionADOCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' The only args class here whose Result is an Integer rather than a String.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Class FuerzaVersionModuloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' The caller gets an Integer directly, without unboxing element 0 itself.
    ''' </summary>
    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' CInt converts rather than only unboxing. Nothing gives 0, a boxed Integer passes
            ' through, and a numeric string such as "7" gives 7.
            Return CInt(Me.results(0))
        End Get
    End Property
End Class
End Namespace
