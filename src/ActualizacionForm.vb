' Holds the settings, progress flags and working data of an update form built on GalvaraForm. Two
' asynchronous updaters and a form-initialisation thread are held WithEvents, so their events
' reach this form through Handles clauses. Data tables, data sets and the module list hold what
' the form shows. Dispose releases the designer's component container and then hands control to
' the base form.
Imports Recursos.Comun.Threads
Imports Recursos.Comun.Forms
Imports Recursos.Comun.MiscFunciones
Imports Recursos.Comun.Excepciones
Imports Recursos.Comun.ControlUX
Imports Recursos.AccesoDatos.Inicializacion
Imports Recursos.Comun.Inicializacion
Imports Microsoft.Win32
Imports System.Collections.Generic
Imports System.Diagnostics
Imports Recursos.Comun.NuevoRegistro
Imports Recursos.Comun.Actualizacion
Imports RecursosAc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ActualizacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Campos de la Aplicacion"
    Private Const sUrl1 As String = "http://distribucion.example:8080/distribucionsrv.asmx"
    Private Const sUrl2 As String = "http://apps2.example:21400/DistribucionSrv.asmx"
    Private Const sNoInstalado As String = "No instalado"
    Private Const sXMLConfiguracion As String = "ConfigActualizacion.xml"
    Private Const sCadenaSalir As String = "Salir"
    Private Const sCadenaCancelar As String = "Cancelar"
    Private Const sCadenaNulo As String = "nulo"
    ''' <summary>
    ''' The leading space keeps this switch apart from any text it is appended to.
    ''' </summary>
    Private Const sCadenaParametroLoader As String = " /n"
    Private Const iIdAplicacionActualizador As Integer = 1
#End Region

#Region "Campos para el Formulario"

    ''' <summary>
    ''' Bytes in one megabyte (1024 × 1024). Dividing a byte count by it gives megabytes, so 5242880
    ''' bytes becomes 5.
    ''' </summary>
    Private Const iConvByteMega As Integer = 1048576


    ''' <summary>
    ''' Declared WithEvents, so any handler with a Handles clause on this field follows whichever
    ''' ActualizadorAsync is assigned here. Assigning Nothing detaches those handlers.
    ''' </summary>
    Private WithEvents myActualizador As ActualizadorAsync
    ''' <summary>
    ''' A second updater of the same type with its own WithEvents binding, so handlers tied to each
    ''' field tell the two runs apart.
    ''' </summary>
    Private WithEvents myActualizadorSimplificado As ActualizadorAsync
    ''' <summary>
    ''' Unlike the initialisation thread below, this is not WithEvents, so Handles clauses cannot
    ''' bind to its events and only AddHandler can reach them.
    ''' </summary>
    Private myThreadMuestraSplash As ThreadBasico
    Private WithEvents myThreadInicializaFormulario As ThreadBasico
    Private mySplashForm As SplashForm

    'Tamaño inicial del formulario
    Private mySizFormIni As Size


    'Posicion de los paneles
    Private myPosPanelComIni As Point
    Private myPosPanelProIni As Point

    ''' Estado de la vista actual del formulario.
    Private iEstadoVista As Vista

#Region "Data Tables"

    Private myDataTableModulos As DataTable

    'DataTable para mostrar en la tabla las actualizaciones
    Private myDataTableActualizacion As DataTable

    'DataTable para mostrar en la tabla las lugares de Descarga
    Private myDataTableRutasDescarga As DataTable

#End Region


#Region "DataSet"

    Private myDataSetConfig As DataSet
    Private myDataSetConfigActualizacion As DataSet

#End Region

    Private myListModulos As List(Of Modulo)

    Private myModuloActual As Modulo
    Private myModuloActualizador As Modulo

    ' Herramienta de tooltips.
    Private myToolTip As ToolTip

#End Region

#Region "Campos de la Configuracion"

    Private iVersionPrincipal As Integer
    Private iVersionSecundaria As Integer
    Private bAccesoInternet As Boolean
    Private bRemoto As Boolean
    Private bVerVersionesBeta As Boolean
    Private bMostrarMensajeReinicio As Boolean
    Private bCancelado As Boolean
    Private iTipoDescarga As ActualizadorAsync.TipoDescarga
    Private iPosibilidadDescarga As PosibilidadDescarga
    Private sServidorPrincipal As String
    Private sUsuarioPrincipal As String
    Private sContrasenaPrincipal As String
    Private sCarpetaLocalPredeterminada As String
    Private iIdRutaPrincipalDescarga As Integer
    Private iIdRutaPredeterminadaDescarga As Integer
    Private sRutaDescarga As String
    Private sDireccionHttpPrincipal As String
    Private bForzadoObligatorio As Boolean

    Private iIdAplicacionParametro As Integer
    Private sServidorParametro As String
    Private sBaseDatosParametro As String
    Private sProcesoLlamadorParametro As String
    Private sRutaProgramaLlamadorParametro As String
    Private sNombreProgramaParametro As String
    Private bCerrarProcesos As Boolean
    ' Determina si el modulo es TecnoONYX.
    Private bOnix As Boolean


    Private sDireccionHttpActualizacion As String
    Private sServidorActualizacion As String
    Private sUsuarioActualizacion As String
    Private sContrasenaActualizacion As String

    Private myServicio As com.zalmevia.tecnodistribucion.DistribucionSrv

    Private bActualizandoActualizador As Boolean
    Private bServicioWebDisponible As Boolean


#End Region

#Region "Campos del modo de Trabajo"

    'Estados de la vista
    Private iVistaActual As Vista


    'Indicados en Bytes
    Private lTamañoDescargaTotal As Long

    Private bCargado As Boolean

    Private bActualizar As Boolean

    Private iActualizaciones As Integer

    Private sNumeroActualizacion As String

    Private lBytesDescargados As Long

    Private bMostrarOpciones As Boolean

    Private bError As Boolean

    'Actualizacion de actualizador
    Private bActualizarActualizador As Boolean

    Private bEjecutarAlSalir As Boolean

#End Region

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no components, so the check avoids
            ' a call on Nothing. It is disposed only when disposing is True, not when the runtime
            ' finalises the form.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
