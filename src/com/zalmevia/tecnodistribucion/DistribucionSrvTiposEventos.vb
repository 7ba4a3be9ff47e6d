Namespace com.zalmevia.tecnodistribucion

''' <summary>
''' Handler signature for HelloWorld completion. The sender comes typed as Object, and the event
''' data arrives as HelloWorldCompletedEventArgs, so the handler can read it without a cast.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub HelloWorldCompletedEventHandler(ByVal sender As Object, ByVal e As HelloWorldCompletedEventArgs)

''' <summary>
''' Two-argument handler shape that pairs any sender with CogeTodoModulosCompletedEventArgs. A
''' method whose second parameter has a different type cannot be bound to it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTodoModulosCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTodoModulosCompletedEventArgs)

''' <summary>
''' Handler signature for CogeModulosPorIdAplicacion completion. Because the sender is typed Object,
''' a handler must cast it before using any members specific to that sender.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeModulosPorIdAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeModulosPorIdAplicacionCompletedEventArgs)

''' <summary>
''' Handler signature whose event data is
''' CogeModulosPorIdAplicacionConVersionesBetaCompletedEventArgs. It keeps the same sender-plus-args
''' shape as the rest of this file.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeModulosPorIdAplicacionConVersionesBetaCompletedEventHandler(ByVal sender As Object, ByVal e As CogeModulosPorIdAplicacionConVersionesBetaCompletedEventArgs)

''' <summary>
''' Handler signature whose event data is CogeModulosPorIdAplicacionADOCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeModulosPorIdAplicacionADOCompletedEventHandler(ByVal sender As Object, ByVal e As CogeModulosPorIdAplicacionADOCompletedEventArgs)

''' <summary>
''' Handler signature whose event data is FuerzaVersionModuloCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub FuerzaVersionModuloCompletedEventHandler(ByVal sender As Object, ByVal e As FuerzaVersionModuloCompletedEventArgs)

''' <summary>
''' Handler for InsertaModulo completion. Inside it, e.Result either yields the Integer held in the
''' first results slot or rethrows the failure of the call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub InsertaModuloCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaModuloCompletedEventArgs)

''' <summary>
''' Handler for ActualizaModulo completion. It receives ActualizaModuloCompletedEventArgs, whose
''' Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaModuloCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaModuloCompletedEventArgs)

''' <summary>
''' Handler for EliminaModulo completion. Its args expose an Integer Result that is guarded by the
''' error and cancellation check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub EliminaModuloCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaModuloCompletedEventArgs)

''' <summary>
''' Handler for EliminaRegistroCambios completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub EliminaRegistroCambiosCompletedEventHandler(ByVal sender As Object, ByVal e As EliminaRegistroCambiosCompletedEventArgs)

''' <summary>
''' Handler for InsertaRegistroCambios completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub InsertaRegistroCambiosCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaRegistroCambiosCompletedEventArgs)

''' <summary>
''' Handler for ActualizaRegistroCambios completion. Its args also carry the UserState that was
''' passed in when they were built.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaRegistroCambiosCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaRegistroCambiosCompletedEventArgs)

''' <summary>
''' Handler for ActualizaRegistroCambiosArchivoRARBeta completion, taking args with an Integer
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaRegistroCambiosArchivoRARBetaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaRegistroCambiosArchivoRARBetaCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosFiltrado completion. Its args return a String, which may be
''' Nothing.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosFiltradoCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosFiltradoCompletedEventArgs)

''' <summary>
''' Handler for CogeTodoRegistroCambios completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTodoRegistroCambiosCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTodoRegistroCambiosCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosPorIdRegistroCambios completion, taking args with a String
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosPorIdRegistroCambiosCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosPorIdRegistroCambiosCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosPorIdModulo completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosPorIdModuloCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosPorIdModuloCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosPorPublicado completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosPorPublicadoCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosPorPublicadoCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosPorFechaPublicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosPorFechaPublicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosPorFechaPublicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosConMejoras completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosConMejorasCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosConMejorasCompletedEventArgs)

''' <summary>
''' Handler for CogeRegistroCambiosMejoras completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRegistroCambiosMejorasCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRegistroCambiosMejorasCompletedEventArgs)

''' <summary>
''' Handler for InsertaRegistroCambiosMejoras completion. Unlike its Coge neighbours, its args
''' return an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub InsertaRegistroCambiosMejorasCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaRegistroCambiosMejorasCompletedEventArgs)

''' <summary>
''' Handler for CogeCambiosVersion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeCambiosVersionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeCambiosVersionCompletedEventArgs)

''' <summary>
''' Handler for CogePasosInstalacionAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogePasosInstalacionAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogePasosInstalacionAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeCambiosVersionBBDD completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeCambiosVersionBBDDCompletedEventHandler(ByVal sender As Object, ByVal e As CogeCambiosVersionBBDDCompletedEventArgs)

''' <summary>
''' Handler for CogeNumeroCambiosVersionBBDD completion. Its Result is a String even though the name
''' speaks of a number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeNumeroCambiosVersionBBDDCompletedEventHandler(ByVal sender As Object, ByVal e As CogeNumeroCambiosVersionBBDDCompletedEventArgs)

''' <summary>
''' Handler for CogeTablasSincronizacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTablasSincronizacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTablasSincronizacionCompletedEventArgs)

''' <summary>
''' Handler for CogeTablasSincronizacionPorId completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTablasSincronizacionPorIdCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTablasSincronizacionPorIdCompletedEventArgs)

''' <summary>
''' Handler for CogeDatosSincronizacionPorId completion. This is the only handler in this file whose
''' args return a System.Data.DataSet.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeDatosSincronizacionPorIdCompletedEventHandler(ByVal sender As Object, ByVal e As CogeDatosSincronizacionPorIdCompletedEventArgs)

''' <summary>
''' Handler for CogeDatosSincronizacionCamposBinarios completion. Its Result is a String, not a byte
''' array.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeDatosSincronizacionCamposBinariosCompletedEventHandler(ByVal sender As Object, ByVal e As CogeDatosSincronizacionCamposBinariosCompletedEventArgs)

''' <summary>
''' Handler for CogeRutasDescargaPorPrincipal completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRutasDescargaPorPrincipalCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRutasDescargaPorPrincipalCompletedEventArgs)

''' <summary>
''' Handler for CogeRutasDescargaPorIdAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeRutasDescargaPorIdAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeRutasDescargaPorIdAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeTodoRutasDescarga completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTodoRutasDescargaCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTodoRutasDescargaCompletedEventArgs)

''' <summary>
''' Handler for CogeTodoAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTodoAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTodoAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeClientesPorIdClienteAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClientesPorIdClienteAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClientesPorIdClienteAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeClientesPorIdAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClientesPorIdAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClientesPorIdAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeClientesPorIdAplicacionNombre completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClientesPorIdAplicacionNombreCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClientesPorIdAplicacionNombreCompletedEventArgs)

''' <summary>
''' Handler for CogeClientesPorIdAplicacionDeAlta completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClientesPorIdAplicacionDeAltaCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClientesPorIdAplicacionDeAltaCompletedEventArgs)

''' <summary>
''' Handler for CogeClienteAplicacionPorIdClienteAplicacion completion, taking args with a String
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClienteAplicacionPorIdClienteAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClienteAplicacionPorIdClienteAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeClientesPorNif completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeClientesPorNifCompletedEventHandler(ByVal sender As Object, ByVal e As CogeClientesPorNifCompletedEventArgs)

''' <summary>
''' Handler for CogeAplicacionesPorCliente completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeAplicacionesPorClienteCompletedEventHandler(ByVal sender As Object, ByVal e As CogeAplicacionesPorClienteCompletedEventArgs)

''' <summary>
''' Handler for CogeAplicacionesPorClienteAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeAplicacionesPorClienteAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeAplicacionesPorClienteAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeAplicacionesPorBBDD completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeAplicacionesPorBBDDCompletedEventHandler(ByVal sender As Object, ByVal e As CogeAplicacionesPorBBDDCompletedEventArgs)

''' <summary>
''' Handler for PedirLicenciaIdClienteAplicacion completion. Its args return a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub PedirLicenciaIdClienteAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As PedirLicenciaIdClienteAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeTablasInstalacionPorIdAplicacion completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTablasInstalacionPorIdAplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTablasInstalacionPorIdAplicacionCompletedEventArgs)

''' <summary>
''' Handler for CogeLicenciasTipo completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeLicenciasTipoCompletedEventHandler(ByVal sender As Object, ByVal e As CogeLicenciasTipoCompletedEventArgs)

''' <summary>
''' Handler for InsertaLicencias completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub InsertaLicenciasCompletedEventHandler(ByVal sender As Object, ByVal e As InsertaLicenciasCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicenciaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicenciaCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_Acceso completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_AccesoCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_AccesoCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_CerrarSesion completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_CerrarSesionCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_CerrarSesionCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_NumeroLicenciasContratadas completion, taking args with an Integer
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_NumeroLicenciasContratadasCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_NumeroLicenciasContratadasCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_FechaVida completion. Its Result is an Integer, not a date.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_FechaVidaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_FechaVidaCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_FechaVidaVersion completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_FechaVidaVersionCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_FechaVidaVersionCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_DarBaja completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_DarBajaCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_DarBajaCompletedEventArgs)

''' <summary>
''' Handler for ActualizaLicencia_Reorganizar completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ActualizaLicencia_ReorganizarCompletedEventHandler(ByVal sender As Object, ByVal e As ActualizaLicencia_ReorganizarCompletedEventArgs)

''' <summary>
''' Handler for CogeLicencias completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeLicenciasCompletedEventHandler(ByVal sender As Object, ByVal e As CogeLicenciasCompletedEventArgs)

''' <summary>
''' Handler for CogeDatosNecesarios_Licencias completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeDatosNecesarios_LicenciasCompletedEventHandler(ByVal sender As Object, ByVal e As CogeDatosNecesarios_LicenciasCompletedEventArgs)

''' <summary>
''' Handler for CogeLicencias_PorPin completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeLicencias_PorPinCompletedEventHandler(ByVal sender As Object, ByVal e As CogeLicencias_PorPinCompletedEventArgs)

''' <summary>
''' Handler for CogeTablasRelacionadas_PorIdSincronizacionBD completion, taking args with a String
''' Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEventHandler(ByVal sender As Object, ByVal e As CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEventArgs)

''' <summary>
''' Handler for Cliente_Agregar completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Cliente_AgregarCompletedEventHandler(ByVal sender As Object, ByVal e As Cliente_AgregarCompletedEventArgs)

''' <summary>
''' Handler for Cliente_Crear_BBDD completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Cliente_Crear_BBDDCompletedEventHandler(ByVal sender As Object, ByVal e As Cliente_Crear_BBDDCompletedEventArgs)

''' <summary>
''' Handler for Cliente_Dar_Baja completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Cliente_Dar_BajaCompletedEventHandler(ByVal sender As Object, ByVal e As Cliente_Dar_BajaCompletedEventArgs)

''' <summary>
''' Handler for CogePaises completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogePaisesCompletedEventHandler(ByVal sender As Object, ByVal e As CogePaisesCompletedEventArgs)

''' <summary>
''' Handler for CogeProvinciasPorPais completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeProvinciasPorPaisCompletedEventHandler(ByVal sender As Object, ByVal e As CogeProvinciasPorPaisCompletedEventArgs)

''' <summary>
''' Handler for CogeProvincias completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeProvinciasCompletedEventHandler(ByVal sender As Object, ByVal e As CogeProvinciasCompletedEventArgs)

''' <summary>
''' Handler for CogeLocalidadesPorCodigoPostal completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeLocalidadesPorCodigoPostalCompletedEventHandler(ByVal sender As Object, ByVal e As CogeLocalidadesPorCodigoPostalCompletedEventArgs)

''' <summary>
''' Handler for Cliente_Agregar_Aplicacion completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Cliente_Agregar_AplicacionCompletedEventHandler(ByVal sender As Object, ByVal e As Cliente_Agregar_AplicacionCompletedEventArgs)

''' <summary>
''' Handler for Cliente_Agregar_Aplicacion_Onix completion, taking args with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Cliente_Agregar_Aplicacion_OnixCompletedEventHandler(ByVal sender As Object, ByVal e As Cliente_Agregar_Aplicacion_OnixCompletedEventArgs)

''' <summary>
''' Handler for ClienteAplicacion_Comprobar completion. Its Result is an Integer, while its Onix,
''' Alias and OnixVPN siblings return Strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ClienteAplicacion_ComprobarCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteAplicacion_ComprobarCompletedEventArgs)

''' <summary>
''' Handler for ClienteAplicacion_Comprobar_Onix completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ClienteAplicacion_Comprobar_OnixCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteAplicacion_Comprobar_OnixCompletedEventArgs)

''' <summary>
''' Handler for ClienteAplicacion_Comprobar_Alias completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ClienteAplicacion_Comprobar_AliasCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteAplicacion_Comprobar_AliasCompletedEventArgs)

''' <summary>
''' Handler for ClienteAplicacion_Comprobar_OnixVPN completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ClienteAplicacion_Comprobar_OnixVPNCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteAplicacion_Comprobar_OnixVPNCompletedEventArgs)

''' <summary>
''' Handler for ClienteAplicacion_Update_Alias completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub ClienteAplicacion_Update_AliasCompletedEventHandler(ByVal sender As Object, ByVal e As ClienteAplicacion_Update_AliasCompletedEventArgs)

''' <summary>
''' Handler for Autentificar completion. Its args return a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub AutentificarCompletedEventHandler(ByVal sender As Object, ByVal e As AutentificarCompletedEventArgs)

''' <summary>
''' Handler for Contacto_Agregar_DevuelveIdDescarga completion. Its Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Contacto_Agregar_DevuelveIdDescargaCompletedEventHandler(ByVal sender As Object, ByVal e As Contacto_Agregar_DevuelveIdDescargaCompletedEventArgs)

''' <summary>
''' Handler for CogeContacto_PorIdDescarga completion. Its Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub CogeContacto_PorIdDescargaCompletedEventHandler(ByVal sender As Object, ByVal e As CogeContacto_PorIdDescargaCompletedEventArgs)

''' <summary>
''' Handler for Facturar_OnixPro completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Facturar_OnixProCompletedEventHandler(ByVal sender As Object, ByVal e As Facturar_OnixProCompletedEventArgs)

''' <summary>
''' Handler for Facturar_OnixPro_Consulta completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub Facturar_OnixPro_ConsultaCompletedEventHandler(ByVal sender As Object, ByVal e As Facturar_OnixPro_ConsultaCompletedEventArgs)

''' <summary>
''' Handler for MueveBaseDatos completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub MueveBaseDatosCompletedEventHandler(ByVal sender As Object, ByVal e As MueveBaseDatosCompletedEventArgs)

''' <summary>
''' Handler for RestauraBackUp completion, taking args with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0")> _
Public Delegate Sub RestauraBackUpCompletedEventHandler(ByVal sender As Object, ByVal e As RestauraBackUpCompletedEventArgs)

''' <summary>
''' Completion data for an asynchronous InsertaModulo call. The base AsyncCompletedEventArgs holds
''' the error, the cancellation flag and the caller state, and this class adds a typed Integer read
''' from the first slot of the results array. DebuggerStepThrough makes the debugger step over its
''' members.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class InsertaModuloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Holds the raw return values as Object, so any returned type fits here and the typed
    ''' conversion happens only in Result. Only index 0 is ever read. If the array is Nothing or
    ''' empty, reading Result throws once the error check has passed.
    ''' </summary>
    Private results() As Object

    ''' <summary>
    ''' Declared Friend, so only code in the same assembly can create these args. The exception and
    ''' cancelled arguments must describe the real outcome, because Result decides whether to throw
    ''' from them and not from the contents of results.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor stores these values as Error, Cancelled and UserState, and a
        ' handler can read those three directly without touching results.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            ' Throws before any cast is attempted. When Error is set, it throws a
            ' TargetInvocationException with Error as its InnerException. Otherwise, when
            ' Cancelled is True, it throws an InvalidOperationException. A failed call therefore
            ' never yields a misleading 0.
            Me.RaiseExceptionIfNecessary()
            ' Uses Visual Basic conversion rules rather than a plain unbox. A boxed 7 gives 7, the
            ' string "7" also gives 7, and a Nothing slot gives 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaModulo. Its layout matches InsertaModuloCompletedEventArgs, with an
''' Integer taken from results(0).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaModuloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' The constructor does no validation of the array it receives, so a malformed results array
    ''' only surfaces when a handler reads Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            ' The check runs again on every read of Result. Reading it twice in one handler
            ' therefore gives the same exception, or the same value, both times.
            Me.RaiseExceptionIfNecessary()
            ' If slot 0 holds a Double, Visual Basic rounds it to the nearest even value on ties,
            ' so 2.5 becomes 2 and 3.5 becomes 4.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for EliminaModulo, exposing an Integer Result behind the shared error guard.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class EliminaModuloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' Assigned once in the constructor and never reassigned, so Result reflects the array that was
    ''' given at construction.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            ' A handler that would rather not catch an exception can test Error and Cancelled
            ' first, since this call throws whenever either one is set.
            Me.RaiseExceptionIfNecessary()
            ' A value that does not fit in an Integer, such as a boxed Long of 3000000000, throws
            ' OverflowException here instead of wrapping around.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for EliminaRegistroCambios, with an Integer Result drawn from the first results
''' element.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class EliminaRegistroCambiosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' userState is passed through unchanged, which lets a handler tell apart several overlapping
    ''' calls that share one handler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' With an empty results array this index throws IndexOutOfRangeException, after the
            ' error check has already passed.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for InsertaRegistroCambios, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class InsertaRegistroCambiosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' If cancelled is True and exception is Nothing, Result still throws, even when results holds
    ''' a value.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A Nothing in slot 0 converts to 0, which looks the same as a real zero to anyone
            ' reading only Result.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaRegistroCambios, carrying an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaRegistroCambiosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' The constructor passes three of its arguments straight to the base class and keeps only the
    ''' results array itself.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            ' When an exception is present and cancellation is also set, the exception wins,
            ' because Error is tested before Cancelled.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaRegistroCambiosArchivoRARBeta, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaRegistroCambiosArchivoRARBetaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    ''' <summary>
    ''' An Object array lets this class use the same construction path as every other args class
    ''' here, whatever the result type.
    ''' </summary>
    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A non-numeric string such as "abc" in slot 0 throws InvalidCastException here,
            ' because it cannot be parsed as a number.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosFiltrado. Unlike the Integer-returning args above, Result
''' here is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosFiltradoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Uses the same guard as the Integer variants: an error or a cancellation throws
            ' before the array is touched.
            Me.RaiseExceptionIfNecessary()
            ' A Nothing slot returns Nothing rather than an empty string, so handlers should test
            ' for it before calling any string member.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTodoRegistroCambios, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTodoRegistroCambiosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' Any exception passed in here is what Result later wraps and rethrows, so passing Nothing
        ' on success is what allows the value to be read.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A value that is not a string is converted using Visual Basic rules. For example, a
            ' boxed 42 comes back as "42".
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosPorIdRegistroCambios, where Result is the String in
''' results(0).
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosPorIdRegistroCambiosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Skipping this guard would let a handler read a stale or empty slot from a failed
            ' call. Instead, the original failure surfaces as the InnerException.
            Me.RaiseExceptionIfNecessary()
            ' When the slot already holds a String, it is returned as it is, with no trimming or
            ' other change.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosPorIdModulo, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosPorIdModuloCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' results is kept as a field and is not exposed. Index 0 is reachable only through Result, so
    ''' it always passes through the guard.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A boxed Boolean True in the slot would come back as "True", following Visual Basic's
            ' String conversion.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosPorPublicado, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosPorPublicadoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Because this getter throws, handlers that bind Result to a control should check
            ' Error first, or the binding itself will fail.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosPorFechaPublicacion. Result is a String, not a Date, so
''' any date parsing is left to the handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosPorFechaPublicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A Date in slot 0 would be formatted by Visual Basic's conversion, which does not
            ' necessarily match the text the caller expects, so a String is normally what arrives
            ' here.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosConMejoras, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosConMejorasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' exception, cancelled and userState follow the AsyncCompletedEventArgs contract, so existing
    ''' code that handles that base type works with this class unchanged.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A handler that needs an empty string rather than Nothing has to coalesce the value
            ' itself, for example with If(e.Result, "").
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRegistroCambiosMejoras, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRegistroCambiosMejorasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' RaiseExceptionIfNecessary is a protected member of the base class. It is reachable
            ' only from inside this class, which is why each args type wraps it in its own Result
            ' getter.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for InsertaRegistroCambiosMejoras. Its Result is an Integer, in the same way as
''' the other Inserta args.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class InsertaRegistroCambiosMejorasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Construction never throws for a bad array. Problems appear only on the first read of Result.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a slot holding 15 returns 15, while a slot holding Nothing returns 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeCambiosVersion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeCambiosVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Placing the check inside the getter, not in the constructor, means that building
            ' args for a failed call is valid and only reading the value fails.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogePasosInstalacionAplicacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogePasosInstalacionAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The text is handed back exactly as stored. Any structure inside it has to be parsed
            ' by the handler.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeCambiosVersionBBDD, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeCambiosVersionBBDDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Reading the value after a cancelled call throws InvalidOperationException instead of
            ' returning Nothing.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeNumeroCambiosVersionBBDD. Even though the name suggests a count, Result
''' is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeNumeroCambiosVersionBBDDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A handler needing a number has to convert the value itself. For example, CInt("3")
            ' gives 3, while a non-numeric string throws InvalidCastException.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTablasSincronizacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTablasSincronizacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Any exception raised here comes from the completed call, not from this args object,
            ' and the original failure is the InnerException.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTablasSincronizacionPorId, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTablasSincronizacionPorIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Only the first element is returned. Any further values in the results array are not
            ' reachable from this class.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeDatosSincronizacionPorId. Result is the single reference-typed
''' System.Data.DataSet in this file rather than a String or a number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeDatosSincronizacionPorIdCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    ''' <summary>
    ''' Only the reference to the array is stored, and the DataSet inside it is returned without
    ''' being cloned.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary()
            ' For a reference type, CType performs a checked cast, not a conversion. A DataSet or
            ' a subclass passes, Nothing passes as Nothing, and any other object, including a
            ' String, throws InvalidCastException.
            Return CType(Me.results(0), System.Data.DataSet)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeDatosSincronizacionCamposBinarios. Result is a String, so any binary
''' content reaches the handler as text.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeDatosSincronizacionCamposBinariosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A byte array in slot 0 would not be converted to text here and would throw
            ' InvalidCastException. A String is expected.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRutasDescargaPorPrincipal, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRutasDescargaPorPrincipalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Nothing is returned when the slot is empty, so code that builds paths from this
            ' value should check for it first.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeRutasDescargaPorIdAplicacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeRutasDescargaPorIdAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' Both outcome checks happen here, so a cancelled call never returns a partial value.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTodoRutasDescarga, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTodoRutasDescargaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    ''' <summary>
    ''' Read-only: handlers can inspect the result but cannot replace it, so every subscriber sees
    ''' the same value.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTodoAplicacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTodoAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The conversion runs on each read, so repeated reads repeat the cast. Cache the value
            ' in a local if it is used many times.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClientesPorIdClienteAplicacion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClientesPorIdClienteAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' If Error is set, a handler that reads Result without a Try block will throw from
            ' inside the event handler.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClientesPorIdAplicacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClientesPorIdAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a slot holding "" returns "", and a slot holding Nothing returns
            ' Nothing, so the two cases stay distinguishable.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClientesPorIdAplicacionNombre, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClientesPorIdAplicacionNombreCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Only the cast happens here. No filtering by name takes place in this class.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClientesPorIdAplicacionDeAlta, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClientesPorIdAplicacionDeAltaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' This guard makes the Error property and the Result property consistent: a value is
            ' handed out only when Error is Nothing and Cancelled is False.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClienteAplicacionPorIdClienteAplicacion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClienteAplicacionPorIdClienteAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value is taken from results(0) even when the array holds more elements, and the
            ' rest are ignored.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeClientesPorNif, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeClientesPorNifCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value is returned as it is, with no case or whitespace normalisation applied.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeAplicacionesPorCliente, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeAplicacionesPorClienteCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' A cancelled call with no error gives InvalidOperationException, which can be told
            ' apart from a failed call's TargetInvocationException.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeAplicacionesPorClienteAplicacion, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeAplicacionesPorClienteAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Visual Basic's String conversion is applied, so a numeric slot comes back as its
            ' text form, and Nothing comes back as Nothing.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeAplicacionesPorBBDD, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeAplicacionesPorBBDDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Handlers receive exactly what sits in slot 0. This class adds no parsing of its own.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for PedirLicenciaIdClienteAplicacion, where Result is a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class PedirLicenciaIdClienteAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' Because of this guard, a False returned from Result always means the value that was
            ' in the slot, not a hidden failure.
            Me.RaiseExceptionIfNecessary()
            ' Uses Visual Basic rules: a boxed True gives True, a boxed 0 gives False, any other
            ' number such as 1 gives True, and Nothing gives False.
            Return CType(Me.results(0), Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTablasInstalacionPorIdAplicacion, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTablasInstalacionPorIdAplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' A missing value comes back as Nothing, not as an empty list, so callers must check
            ' for it before splitting or iterating the text.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeLicenciasTipo, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeLicenciasTipoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value is returned without being copied, so each read yields the same String
            ' instance, which is immutable anyway.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for InsertaLicencias, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class InsertaLicenciasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a boxed 4 returns 4, and a string "4" is parsed to 4.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicenciaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A slot holding Nothing yields 0 here, so 0 should not be taken as proof that the
            ' call produced a value.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_Acceso, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_AccesoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            ' An error takes priority over cancellation here, as it does in every Result getter in
            ' this file.
            Me.RaiseExceptionIfNecessary()
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_CerrarSesion, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_CerrarSesionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A fractional Double is rounded to the nearest integer, so 1.6 gives 2.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_NumeroLicenciasContratadas, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_NumeroLicenciasContratadasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Values beyond the Integer range throw OverflowException rather than being clamped.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_FechaVida. Result is an Integer, whatever date the name
''' refers to.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_FechaVidaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A Date value in slot 0 cannot be converted to Integer and throws
            ' InvalidCastException.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_FechaVidaVersion, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_FechaVidaVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' The conversion matches that of ActualizaLicencia_FechaVida: Nothing gives 0, and
            ' numeric text is parsed.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_DarBaja, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_DarBajaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Negative values pass through unchanged, so for example -1 returns -1.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ActualizaLicencia_Reorganizar, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ActualizaLicencia_ReorganizarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A boxed Boolean converts under Visual Basic rules, so True gives -1 and False gives
            ' 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeLicencias, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeLicenciasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Returns the raw text from slot 0, or Nothing when that slot is empty.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeDatosNecesarios_Licencias, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeDatosNecesarios_LicenciasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Any structure inside the text is left for the handler to interpret, and this class
            ' does no parsing.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeLicencias_PorPin, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeLicencias_PorPinCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Only reachable after the guard passes, so a failed lookup surfaces as an exception
            ' rather than as Nothing.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeTablasRelacionadas_PorIdSincronizacionBD, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeTablasRelacionadas_PorIdSincronizacionBDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value reaches the handler as a single string, whatever structure it has.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Cliente_Agregar, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Cliente_AgregarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a slot holding 120 returns 120, and a slot holding "120" also returns
            ' 120.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Cliente_Crear_BBDD, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Cliente_Crear_BBDDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A string holding a decimal such as "2.5" is parsed and then rounded to even, which
            ' gives 2.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Cliente_Dar_Baja, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Cliente_Dar_BajaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Nothing in slot 0 returns 0 instead of throwing.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogePaises, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogePaisesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Each read converts again. The conversion is cheap for a String slot, because the
            ' value is returned as it is.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeProvinciasPorPais, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeProvinciasPorPaisCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Text in slot 0 is returned without being split into a list. Any splitting is left to
            ' the handler.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeProvincias, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeProvinciasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Nothing in slot 0 returns Nothing, not an empty string.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeLocalidadesPorCodigoPostal, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeLocalidadesPorCodigoPostalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' No postal-code handling happens here. The slot content is passed through as a
            ' String.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Cliente_Agregar_Aplicacion, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Cliente_Agregar_AplicacionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' Numeric text is parsed, so "9" gives 9, while text such as "x9" throws
            ' InvalidCastException.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Cliente_Agregar_Aplicacion_Onix, with an Integer Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Cliente_Agregar_Aplicacion_OnixCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' The conversion is the same as for Cliente_Agregar_Aplicacion: Nothing gives 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ClienteAplicacion_Comprobar. Result is an Integer, while its Onix, Alias and
''' OnixVPN siblings return Strings.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ClienteAplicacion_ComprobarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' A handler that switches on this value also receives 0 when slot 0 is Nothing, so it
            ' cannot tell that case from a genuine 0.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ClienteAplicacion_Comprobar_Onix, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ClienteAplicacion_Comprobar_OnixCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Returns text rather than a number, so it cannot be compared with the Integer result
            ' of ClienteAplicacion_Comprobar without converting it.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ClienteAplicacion_Comprobar_Alias, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ClienteAplicacion_Comprobar_AliasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' An empty slot gives Nothing, so string comparisons should use String.Equals or =
            ' rather than calling instance methods on the value.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ClienteAplicacion_Comprobar_OnixVPN, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ClienteAplicacion_Comprobar_OnixVPNCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value is passed through without any check on its content.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for ClienteAplicacion_Update_Alias, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class ClienteAplicacion_Update_AliasCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Even for an update call, the value comes back as text, and Nothing is possible.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Autentificar, where Result is a Boolean.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class AutentificarCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Boolean
        Get
            ' A failure or cancellation throws here, so a returned False is never a swallowed
            ' error.
            Me.RaiseExceptionIfNecessary()
            ' Nothing in slot 0 gives False, the same as a real False, so only the guard above
            ' separates failure from a negative answer.
            Return CType(Me.results(0), Boolean)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Contacto_Agregar_DevuelveIdDescarga. Result is a String, not a number.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Contacto_Agregar_DevuelveIdDescargaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Any identifier that arrives here is text. A numeric value in the slot would come
            ' back as, for example, "55".
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for CogeContacto_PorIdDescarga, where Result is an Integer.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class CogeContacto_PorIdDescargaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As Integer
        Get
            Me.RaiseExceptionIfNecessary()
            ' For example, a slot holding "55" is parsed to 55, so a String returned by
            ' Contacto_Agregar_DevuelveIdDescarga can be passed back as it is.
            Return CType(Me.results(0), Integer)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Facturar_OnixPro, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Facturar_OnixProCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' The value is returned as stored, with no formatting applied.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for Facturar_OnixPro_Consulta, where Result is a String.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class Facturar_OnixPro_ConsultaCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Nothing in slot 0 yields Nothing, so callers must handle a missing answer
            ' explicitly.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for MueveBaseDatos, with a String Result.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class MueveBaseDatosCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary()
            ' Errors surface through the guard above, not through this text. Whatever the slot
            ' holds is returned only after that guard has passed.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

''' <summary>
''' Completion data for RestauraBackUp, where Result is a String. It is the last of the args classes
''' in this file, all of which share the same construction and guard pattern.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.6.81.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class RestauraBackUpCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs

    Private results() As Object

    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub

    Public ReadOnly Property Result() As String
        Get
            ' A restore that was cancelled throws InvalidOperationException here, rather than
            ' returning an empty or partial message.
            Me.RaiseExceptionIfNecessary()
            ' Returns the String in slot 0, or Nothing when that slot is empty, following the same
            ' rule as every String-typed Result in this file.
            Return CType(Me.results(0), String)
        End Get
    End Property
End Class

End Namespace
