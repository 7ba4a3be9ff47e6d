' A client-side SOAP proxy for a distribution web service. The class derives from
' SoapHttpClientProtocol, so the endpoint address and the credential choice held by the base class
' govern the calls it sends. The constructor loads the endpoint from application settings. The
' shadowed Url and UseDefaultCredentials properties share one private flag, so that default
' credentials granted automatically for a local file-system endpoint are withdrawn when the
' address moves to a non-local one, unless the caller chose the credential setting itself. The
' class also pairs operation names with SendOrPostCallback fields and with public Completed
' events.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports RecursosGalvara

Namespace com.zalmevia.tecnodistribucion

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="DistribucionSrvSoap", [Namespace]:="http://tempuri.org/")>  _
    Partial Public Class DistribucionSrv
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Each OperationCompleted field has the SendOrPostCallback type that the base class's
        ''' InvokeAsync accepts, and its name follows an operation name. The fields stay Nothing
        ''' until something assigns them.
        ''' </summary>
        Private HelloWorldOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTodoModulosOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeModulosPorIdAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeModulosPorIdAplicacionConVersionesBetaOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeModulosPorIdAplicacionADOOperationCompleted As System.Threading.SendOrPostCallback

        Private FuerzaVersionModuloOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertaModuloOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaModuloOperationCompleted As System.Threading.SendOrPostCallback

        Private EliminaModuloOperationCompleted As System.Threading.SendOrPostCallback

        Private EliminaRegistroCambiosOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertaRegistroCambiosOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaRegistroCambiosOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaRegistroCambiosArchivoRARBetaOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosFiltradoOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTodoRegistroCambiosOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosPorIdRegistroCambiosOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosPorIdModuloOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosPorPublicadoOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosPorFechaPublicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosConMejorasOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRegistroCambiosMejorasOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertaRegistroCambiosMejorasOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeCambiosVersionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogePasosInstalacionAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeCambiosVersionBBDDOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeNumeroCambiosVersionBBDDOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTablasSincronizacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTablasSincronizacionPorIdOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeDatosSincronizacionPorIdOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeDatosSincronizacionCamposBinariosOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRutasDescargaPorPrincipalOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeRutasDescargaPorIdAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTodoRutasDescargaOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTodoAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClientesPorIdClienteAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClientesPorIdAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClientesPorIdAplicacionNombreOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClientesPorIdAplicacionDeAltaOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClienteAplicacionPorIdClienteAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeClientesPorNifOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeAplicacionesPorClienteOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeAplicacionesPorClienteAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeAplicacionesPorBBDDOperationCompleted As System.Threading.SendOrPostCallback

        Private PedirLicenciaIdClienteAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTablasInstalacionPorIdAplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeLicenciasTipoOperationCompleted As System.Threading.SendOrPostCallback

        Private InsertaLicenciasOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicenciaOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_AccesoOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_CerrarSesionOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_NumeroLicenciasContratadasOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_FechaVidaOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_FechaVidaVersionOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_DarBajaOperationCompleted As System.Threading.SendOrPostCallback

        Private ActualizaLicencia_ReorganizarOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeLicenciasOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeDatosNecesarios_LicenciasOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeLicencias_PorPinOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeTablasRelacionadas_PorIdSincronizacionBDOperationCompleted As System.Threading.SendOrPostCallback

        Private Cliente_AgregarOperationCompleted As System.Threading.SendOrPostCallback

        Private Cliente_Crear_BBDDOperationCompleted As System.Threading.SendOrPostCallback

        Private Cliente_Dar_BajaOperationCompleted As System.Threading.SendOrPostCallback

        Private CogePaisesOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeProvinciasPorPaisOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeProvinciasOperationCompleted As System.Threading.SendOrPostCallback

        Private CogeLocalidadesPorCodigoPostalOperationCompleted As System.Threading.SendOrPostCallback

        Private Cliente_Agregar_AplicacionOperationCompleted As System.Threading.SendOrPostCallback

        Private Cliente_Agregar_Aplicacion_OnixOperationCompleted As System.Threading.SendOrPostCallback

        Private ClienteAplicacion_ComprobarOperationCompleted As System.Threading.SendOrPostCallback

        ''' <summary>
        ''' True once the credential setting counts as the caller's own: the UseDefaultCredentials
        ''' setter sets it, and so does the constructor for a non-local address. It is False only
        ''' after the constructor applies its own local-address default, and the Url setter reads it
        ''' to decide whether it may undo that default.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean

        '''<summary>
        '''Creates a new DistribucionSrv instance.
        '''</summary>
        Public Sub New()
            MyBase.New()
            ' The settings value is assigned through the shadowed Url setter. The credential reset
            ' rule there therefore also runs during construction, while the flag still holds its
            ' Boolean default of False.
            Me.Url = My.MySettings.Default.Actualizacion_com_zalmevia_tecnodistribucion_DistribucionSrv
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' This goes through the shadowed setter, which marks the flag True. The following
                ' assignment must come after it to put the flag back to False, so that this
                ' default stays revocable by a later Url change.
                Me.UseDefaultCredentials = true
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local address the base credentials are left untouched, but the flag is
                ' set, so later Url assignments never reset them.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub

        ''' <summary>
        ''' Shadows the base Url so that each assignment can adjust credentials before the new
        ''' address is stored.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old address is local, credentials are still
                ' the constructor's default, and the new address is not local. Example: after
                ' construction with a local address, UseDefaultCredentials is True and the flag is
                ' False, so assigning a remote address turns UseDefaultCredentials off. If the
                ' caller had set UseDefaultCredentials to True, the flag is True and the remote
                ' assignment keeps it. MyBase.Url is read before the assignment below, so here it
                ' is still the old address.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes the base property directly, bypassing the shadowed setter, so the
                    ' flag stays False. A later move back to a local address does not turn default
                    ' credentials on again.
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property

        ''' <summary>
        ''' Shadows the base property only to record that the value came from a caller rather than
        ''' from the constructor's local-address rule.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' After this, the Url setter no longer resets credentials, whatever addresses are
                ' assigned later.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property

        ''' <summary>
        ''' Public Completed events follow, each typed by its own handler delegate and named after
        ''' an operation that also has a callback field above. Callers subscribe to these to receive
        ''' the outcome of the matching operation instead of waiting on a return value.
        ''' </summary>
        Public Event HelloWorldCompleted As HelloWorldCompletedEventHandler

        Public Event CogeTodoModulosCompleted As CogeTodoModulosCompletedEventHandler

        Public Event CogeModulosPorIdAplicacionCompleted As CogeModulosPorIdAplicacionCompletedEventHandler

        Public Event CogeModulosPorIdAplicacionConVersionesBetaCompleted As CogeModulosPorIdAplicacionConVersionesBetaCompletedEventHandler

        Public Event CogeModulosPorIdAplicacionADOCompleted As CogeModulosPorIdAplicacionADOCompletedEventHandler

        Public Event FuerzaVersionModuloCompleted As FuerzaVersionModuloCompletedEventHandler

        Public Event InsertaModuloCompleted As InsertaModuloCompletedEventHandler

        Public Event ActualizaModuloCompleted As ActualizaModuloCompletedEventHandler

        Public Event EliminaModuloCompleted As EliminaModuloCompletedEventHandler

        Public Event EliminaRegistroCambiosCompleted As EliminaRegistroCambiosCompletedEventHandler

        Public Event InsertaRegistroCambiosCompleted As InsertaRegistroCambiosCompletedEventHandler

        Public Event ActualizaRegistroCambiosCompleted As ActualizaRegistroCambiosCompletedEventHandler

        Public Event ActualizaRegistroCambiosArchivoRARBetaCompleted As ActualizaRegistroCambiosArchivoRARBetaCompletedEventHandler

        Public Event CogeRegistroCambiosFiltradoCompleted As CogeRegistroCambiosFiltradoCompletedEventHandler

        Public Event CogeTodoRegistroCambiosCompleted As CogeTodoRegistroCambiosCompletedEventHandler

        Public Event CogeRegistroCambiosPorIdRegistroCambiosCompleted As CogeRegistroCambiosPorIdRegistroCambiosCompletedEventHandler

        Public Event CogeRegistroCambiosPorIdModuloCompleted As CogeRegistroCambiosPorIdModuloCompletedEventHandler

        Public Event CogeRegistroCambiosPorPublicadoCompleted As CogeRegistroCambiosPorPublicadoCompletedEventHandler

        Public Event CogeRegistroCambiosPorFechaPublicacionCompleted As CogeRegistroCambiosPorFechaPublicacionCompletedEventHandler

        Public Event CogeRegistroCambiosConMejorasCompleted As CogeRegistroCambiosConMejorasCompletedEventHandler

        Public Event CogeRegistroCambiosMejorasCompleted As CogeRegistroCambiosMejorasCompletedEventHandler

        Public Event InsertaRegistroCambiosMejorasCompleted As InsertaRegistroCambiosMejorasCompletedEventHandler

        Public Event CogeCambiosVersionCompleted As CogeCambiosVersionCompletedEventHandler

        Public Event CogePasosInstalacionAplicacionCompleted As CogePasosInstalacionAplicacionCompletedEventHandler

    End Class

End Namespace
