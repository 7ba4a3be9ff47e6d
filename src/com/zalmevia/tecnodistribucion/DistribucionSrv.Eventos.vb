' Declares, on a SOAP client proxy built on SoapHttpClientProtocol, one public completion event
' per remote operation, covering database version changes, synchronization tables and data,
' download routes, applications, clients, licences and location lookups. Each event is typed by a
' delegate named after its operation, so a subscriber attaches a handler to the operation it cares
' about. Because the class is Partial, these events and the HelloWorld method belong to the same
' DistribucionSrv instance as its other parts and share its Url, credentials and timeout settings.
' The only operation implemented here, HelloWorld, is a blocking call that sends a parameterless
' SOAP request and returns the service's string reply.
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
        
        '''<remarks/>
        Public Event CogeCambiosVersionBBDDCompleted As CogeCambiosVersionBBDDCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeNumeroCambiosVersionBBDDCompleted As CogeNumeroCambiosVersionBBDDCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTablasSincronizacionCompleted As CogeTablasSincronizacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTablasSincronizacionPorIdCompleted As CogeTablasSincronizacionPorIdCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeDatosSincronizacionPorIdCompleted As CogeDatosSincronizacionPorIdCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeDatosSincronizacionCamposBinariosCompleted As CogeDatosSincronizacionCamposBinariosCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeRutasDescargaPorPrincipalCompleted As CogeRutasDescargaPorPrincipalCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeRutasDescargaPorIdAplicacionCompleted As CogeRutasDescargaPorIdAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTodoRutasDescargaCompleted As CogeTodoRutasDescargaCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTodoAplicacionCompleted As CogeTodoAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClientesPorIdClienteAplicacionCompleted As CogeClientesPorIdClienteAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClientesPorIdAplicacionCompleted As CogeClientesPorIdAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClientesPorIdAplicacionNombreCompleted As CogeClientesPorIdAplicacionNombreCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClientesPorIdAplicacionDeAltaCompleted As CogeClientesPorIdAplicacionDeAltaCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClienteAplicacionPorIdClienteAplicacionCompleted As CogeClienteAplicacionPorIdClienteAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeClientesPorNifCompleted As CogeClientesPorNifCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeAplicacionesPorClienteCompleted As CogeAplicacionesPorClienteCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeAplicacionesPorClienteAplicacionCompleted As CogeAplicacionesPorClienteAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeAplicacionesPorBBDDCompleted As CogeAplicacionesPorBBDDCompletedEventHandler
        
        '''<remarks/>
        Public Event PedirLicenciaIdClienteAplicacionCompleted As PedirLicenciaIdClienteAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTablasInstalacionPorIdAplicacionCompleted As CogeTablasInstalacionPorIdAplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeLicenciasTipoCompleted As CogeLicenciasTipoCompletedEventHandler
        
        '''<remarks/>
        Public Event InsertaLicenciasCompleted As InsertaLicenciasCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicenciaCompleted As ActualizaLicenciaCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_AccesoCompleted As ActualizaLicencia_AccesoCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_CerrarSesionCompleted As ActualizaLicencia_CerrarSesionCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_NumeroLicenciasContratadasCompleted As ActualizaLicencia_NumeroLicenciasContratadasCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_FechaVidaCompleted As ActualizaLicencia_FechaVidaCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_FechaVidaVersionCompleted As ActualizaLicencia_FechaVidaVersionCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_DarBajaCompleted As ActualizaLicencia_DarBajaCompletedEventHandler
        
        '''<remarks/>
        Public Event ActualizaLicencia_ReorganizarCompleted As ActualizaLicencia_ReorganizarCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeLicenciasCompleted As CogeLicenciasCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeDatosNecesarios_LicenciasCompleted As CogeDatosNecesarios_LicenciasCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeLicencias_PorPinCompleted As CogeLicencias_PorPinCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeTablasRelacionadas_PorIdSincronizacionBDCompleted As CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEventHandler
        
        '''<remarks/>
        Public Event Cliente_AgregarCompleted As Cliente_AgregarCompletedEventHandler
        
        '''<remarks/>
        Public Event Cliente_Crear_BBDDCompleted As Cliente_Crear_BBDDCompletedEventHandler
        
        '''<remarks/>
        Public Event Cliente_Dar_BajaCompleted As Cliente_Dar_BajaCompletedEventHandler
        
        '''<remarks/>
        Public Event CogePaisesCompleted As CogePaisesCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeProvinciasPorPaisCompleted As CogeProvinciasPorPaisCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeProvinciasCompleted As CogeProvinciasCompletedEventHandler
        
        '''<remarks/>
        Public Event CogeLocalidadesPorCodigoPostalCompleted As CogeLocalidadesPorCodigoPostalCompletedEventHandler
        
        '''<remarks/>
        Public Event Cliente_Agregar_AplicacionCompleted As Cliente_Agregar_AplicacionCompletedEventHandler
        
        '''<remarks/>
        Public Event Cliente_Agregar_Aplicacion_OnixCompleted As Cliente_Agregar_Aplicacion_OnixCompletedEventHandler
        
        '''<remarks/>
        Public Event ClienteAplicacion_ComprobarCompleted As ClienteAplicacion_ComprobarCompletedEventHandler
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://tempuri.org/HelloWorld", RequestNamespace:="http://tempuri.org/", ResponseNamespace:="http://tempuri.org/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function HelloWorld() As String
            ' New Object(-1) {} gives a zero-length array, because a Visual Basic array bound of
            ' -1 means no elements, and that matches an operation with no parameters. Invoke reads
            ' the SoapDocumentMethod attribute above: it uses the tempuri.org action and
            ' namespaces, literal use and wrapped parameters. With these it serializes the
            ' request, posts it to the proxy's Url and blocks until the response is read. A SOAP
            ' fault from the server surfaces as a SoapException, and transport failures surface as
            ' WebException, so nothing is returned in those cases.
            Dim results() As Object = Me.Invoke("HelloWorld", New Object(-1) {})
            ' Invoke returns the operation's return value at index 0, followed by any out
            ' parameters, of which this operation has none. The CType cast to String succeeds
            ' because the deserialized value is a string. If the response element is empty or
            ' marked nil, the result is Nothing rather than an exception.
            Return CType(results(0),String)
        End Function
        
    End Class
    
End Namespace
