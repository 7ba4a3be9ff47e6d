Option Strict Off
Imports System.Data.OleDb
Imports System.Text
Imports Recursos.Declaraciones
Imports System.Xml
Imports Recursos.Comun
Imports Recursos.Comun.Actualizacion
Imports Recursos.Comun.Threads
Imports System.IO
Imports RecursosAc
Imports System.Web.Services.Protocols
Imports System.Threading.Thread

Partial Public Class ActualizacionForm
    Inherits ControlUX.GalvaraForm

    ''' <summary>
    ''' Lets TerminaSplash run the splash form's Cierra on the thread that owns the splash.
    ''' </summary>
    Private Delegate Sub CierraSplash()

    ''' <summary>
    ''' Pairs a module's data row (name, version, paths, size) with its ModuloInfo. Because this is
    ''' a Structure, assigning it copies both references, so a copy still points to the same row and
    ''' info object.
    ''' </summary>
    Private Structure Modulo
        Dim DataRow As DataRow
        Dim ModuloInfo As ModuloInfo
    End Structure

    ''' <summary>
    ''' The values serve as indexes: CambiaVista picks a panel from an array in this same order,
    ''' Componentes 0 to ActualizacionSencilla 3, so a new view needs a panel at the matching
    ''' position.
    ''' </summary>
    Private Enum Vista
        Componentes
        Progreso
        Opciones
        ActualizacionSencilla
    End Enum

    Private Enum PosibilidadDescarga
        PrincipalPredeterminada
        CarpetaLocalPredeterminadaNoAcceso
        CarpetaLocalPredeterminadaAcceso
    End Enum


    ''' <summary>
    ''' Returns True only when three things hold: the web service is available, the module list has
    ''' at least one row, and the server's VersionPrincipal.VersionSecundaria is newer than this
    ''' program's Major.Minor. For example, running 2.3, a server at 2.5 or 3.0 gives True, while
    ''' 2.3 or 1.9 gives False. On True, the first module row is prepared as myModuloActualizador.
    ''' </summary>
    Private Function CompruebaVersion() As Boolean
        Dim oDataSetModulos As New DataSet
        Dim oDataSetDescarga As New DataSet
        Dim sDatosXML As String = String.Empty
        Dim oDataRow As DataRow
        Dim sRutaDestino As String
        Dim oModuloInfo As ModuloInfo
        Dim sRutaDestinoAux As String
        Dim sRepositorioAux As String
        If bServicioWebDisponible Then
            'Cogemos los datos de los módulos
            myServicio.Proxy = Nothing
            ' Module and route data arrive as XML strings and are loaded into DataSets.
            sDatosXML = myServicio.CogeModulosPorIdAplicacion(iIdAplicacionActualizador)
            Dim sr As New StringReader(sDatosXML)
            oDataSetModulos.ReadXml(sr)
            'Cogemos las rutas
            sDatosXML = myServicio.CogeRutasDescargaPorIdAplicacion(iIdAplicacionActualizador)
            Dim sr1 As New StringReader(sDatosXML)
            oDataSetDescarga.ReadXml(sr1)
            'Cargamos los datos del servidor
            With oDataSetDescarga.Tables("RutasDescargaPorIdAplicacion")
                ' Only the first route row is used. An empty or missing route table throws here,
                ' and nothing in this method catches it.
                sServidorActualizacion = CStr(.Rows(0).Item("Servidor"))
                sUsuarioActualizacion = CStr(.Rows(0).Item("Usuario"))
                sContrasenaActualizacion = CStr(.Rows(0).Item("Contrasena"))
                ' DireccionHttp may be null; the field then keeps its previous value.
                If Not .Rows(0).Item("DireccionHttp") Is DBNull.Value Then
                    sDireccionHttpActualizacion = CStr(.Rows(0).Item("DireccionHttp"))
                End If
            End With
            If oDataSetModulos.Tables.Count > 0 AndAlso oDataSetModulos.Tables(0).Rows.Count > 0 Then
                GLOBAL_VersionPrincipal = CInt(oDataSetModulos.Tables(0).Rows(0).Item("VersionPrincipal"))
                GLOBAL_VersionSecundaria = CInt(oDataSetModulos.Tables(0).Rows(0).Item("VersionSecundaria"))
                ' An extra column holds the download size in bytes, or -1 when it cannot be read;
                ' MuestraInformacion reads it for the tooltip.
                oDataSetModulos.Tables(0).Columns.Add("TamanoDescarga")
                If GLOBAL_VersionPrincipal > My.Application.Info.Version.Major OrElse _
                    (GLOBAL_VersionPrincipal = My.Application.Info.Version.Major AndAlso _
                    GLOBAL_VersionSecundaria > My.Application.Info.Version.Minor) Then
                    oDataRow = oDataSetModulos.Tables(0).Rows(0)
                    'Tenemos una actualización, hay que descargar el ejecutable de la
                    'Actualización y comprobar su versión
                    If CStr(oDataRow("RutaInstalacion")).StartsWith("#") Then
                        sRepositorioAux = sRutaProgramaLlamadorParametro
                        If Not sRepositorioAux.EndsWith("\") Then
                            sRepositorioAux = sRepositorioAux & "\"
                        End If
                        sRutaDestinoAux = CStr(oDataRow("RutaInstalacion")).Replace("#", sRepositorioAux)
                    Else
                        sRutaDestinoAux = CStr(oDataRow("RutaInstalacion"))
                    End If
                    sRutaDestino = sRutaDestinoAux & "\" & CStr(oDataRow("ArchivoMaestro"))
                    ' ModuloInfo is created from the path of ArchivoMaestro in that folder, and
                    ' the major and minor parts of its FileVersionInfo become VersionInstalada as
                    ' 'Major.Minor'.
                    oModuloInfo = New ModuloInfo(sRutaDestino)
                    oModuloInfo.EsTipoListados = CBool(oDataRow("TipoListados"))
                    oModuloInfo.NombreRAR = CStr(oDataRow("ArchivoRAR"))
                    oDataRow("VersionInstalada") = CStr(oModuloInfo.FileVersionInfo.FileMajorPart) & "." & _
                                                    CStr(oModuloInfo.FileVersionInfo.FileMinorPart)
                    oModuloInfo.NecesitaActualizar = NecesitaActualizar.Si
                    Try
                        ' The size is requested over FTP, with user and password embedded in the
                        ' URL. Any failure stores -1, which the tooltip shows as not available.
                        oModuloInfo.TamañoDescarga = CogeTamanoArchivo("ftp://" & sUsuarioActualizacion & ":" & sContrasenaActualizacion & _
                            "@" & sServidorActualizacion & "/" & oModuloInfo.NombreRAR)
                        oDataRow("TamanoDescarga") = oModuloInfo.TamañoDescarga
                    Catch
                        oDataRow("TamanoDescarga") = -1
                    End Try
                    'MUY IMPORTANTE
                    myModuloActualizador = New Modulo
                    ' ActualizaActualizador takes its module from myModuloActualizador, so it must
                    ' be filled before a True result starts that path.
                    myModuloActualizador.DataRow = oDataRow
                    myModuloActualizador.ModuloInfo = oModuloInfo
                    Return True
                End If
            End If
        End If
        Return False
    End Function

    Private Sub MuestraSplash()
        ' ShowDialog blocks the calling thread until TerminaSplash closes the form.
        mySplashForm.ShowDialog()
    End Sub

    Private Sub InicializaFormulario()
        ' The three initialisation calls run before CompruebaVersion, which reads
        ' bServicioWebDisponible, myServicio and sRutaProgramaLlamadorParametro.
        InicializaVariablesActualizacion()

        InicializaConexion()

        InicializaOpciones()
        'Comprobamos si hay que actualizar el Actualizador
        If CompruebaVersion() Then
            ' bActualizandoActualizador makes myActualizador_Finalizado start the downloaded file
            ' and end the process. bActualizarActualizador makes
            ' myThreadInicializaFormulario_FinTarea choose the self-update branch.
            bActualizandoActualizador = True
            bActualizarActualizador = True
        Else
            'Actualizamos y ejecutamos lo de después (generalmete ejecutaba)
            ActualizaModulos()
            EjecutaTareaPosterior()
        End If
    End Sub

    Private Sub ActualizaActualizador()
        ' The self-update uses the route data read by CompruebaVersion rather than the main route,
        ' always goes over FTP, and downloads into the form-level sRutaDescarga. The updater does
        ' not open the file; myActualizador_Finalizado starts it instead.
        myModuloActual = myModuloActualizador
        ' Creo un objeto Actualizador para hacer la actualización del Ejecutable
        ' maestro, ya tenemos descargado el RAR al llamar a DetallarComponentes
        myActualizador = New ActualizadorAsync
        ' Establezco los valores del Actualizador 
        myActualizador.DireccionHttp = sDireccionHttpActualizacion
        myActualizador.Archivo = myModuloActual.ModuloInfo.NombreRAR
        myActualizador.CarpetaLocal = sCarpetaLocalPredeterminada
        myActualizador.Contrasena = sContrasenaActualizacion
        myActualizador.CopiaACarpetasLocales = True
        myActualizador.RutaDescarga = sRutaDescarga
        myActualizador.Servidor = sServidorActualizacion
        myActualizador.Tipo = ActualizadorAsync.TipoDescarga.Ftp
        myActualizador.Usuario = sUsuarioActualizacion
        myActualizador.CarpetasLocales = New String() {sCarpetaLocalPredeterminada}
        myActualizador.AbrirArchivoAlFinalizar = False
        ' Guardamos la Configuracion
        GuardaConfigProgramaCargador()
        ' The configuration is written before the download starts because, during a self-update,
        ' myActualizador_Finalizado ends this process as soon as the downloaded file is launched.
        myActualizador.Actualiza()
    End Sub
    Private Sub EjecutaTareaPosterior()
        'Tenemos que comprobar si ejecuta 
        If bForzadoObligatorio AndAlso (Not bOnix) Then
            ' Only a forced run with bOnix False continues straight into the combined update.
            uxButtonActualizarAmbos_Click(Me, New EventArgs)
        End If
    End Sub

    Private Sub LimpiaDirectorioTemp()
        Dim sArchivo As String
        Try
            ' Creates the download folder when it is missing; otherwise deletes the files directly
            ' inside it and leaves subfolders alone. Any error ends the cleanup silently, so files
            ' after the first failed delete remain.
            If Not My.Computer.FileSystem.DirectoryExists(sRutaDescarga) Then
                My.Computer.FileSystem.CreateDirectory(sRutaDescarga)
            Else
                For Each sArchivo In My.Computer.FileSystem.GetFiles(sRutaDescarga)
                    My.Computer.FileSystem.DeleteFile(sArchivo)
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MuestraInformacion()
        Dim iFila As Integer
        ' When called off the UI thread, the method re-invokes itself on the UI thread and
        ' returns.
        If Me.InvokeRequired Then
            Me.Invoke(New TareaBasica(AddressOf MuestraInformacion))
            Exit Sub
        End If
        Dim oDataRow As DataRow
        Dim sCambios As String
        Dim sTexto As String
        Dim oFila As DataGridViewRow
        ' Counts the displayed rows above the current one to place the tooltip beside it: three
        ' visible rows above give a y offset of 3 * 22 + 100 = 166. Rows scrolled out of view are
        ' not counted.
        For Each oFila In uxDataGridView.Rows
            If oFila.Index = uxDataGridView.CurrentRow.Index Then
                Exit For
            End If
            If oFila.Displayed Then
                iFila += 1
            End If
        Next
        myToolTip.Hide(Me)
        oDataRow = ControlUX.CogeRegistroActual(uxDataGridView)
        If oDataRow IsNot Nothing Then
            ' Rows without a size value get no tooltip. A size of -1 is shown as not available;
            ' any other size is shown in MB with two decimals.
            If oDataRow.IsNull("TamanoDescarga") Then
                Exit Sub
            End If
            myToolTip.ToolTipTitle = CStr(oDataRow("Nombre")) & ":"
            If CInt(oDataRow("TamanoDescarga")) = -1 Then
                sTexto = "Tamaño de descarga: (no disponible)"
            Else
                sTexto = "Tamaño de descarga: " & Format(CInt(oDataRow("TamanoDescarga")) / iConvByteMega, "N2") & " MB"
            End If
            If Not oDataRow.IsNull("CambiosVersion") Then
                sCambios = CStr(oDataRow("CambiosVersion"))
                ' Version changes longer than 260 characters are cut to 260 and followed by '
                ' ...'.
                If sCambios.Length > 260 Then
                    sCambios = sCambios.Substring(0, 260) & " ..."
                End If
                sTexto = sTexto & vbCrLf & sCambios
            End If
            ' The tooltip appears only in the module list view and stays for 99 seconds.
            If iVistaActual = Vista.Componentes Then
                myToolTip.Show(sTexto, Me, 390, iFila * 22 + 100, 99000)
            End If
        End If
    End Sub

    Private Sub InicializaPanelProgreso()
        uxTextBoxEstado.Text = String.Empty
        uxProgressBar.Value = 0
        uxLabelBytes.Text = String.Empty
        uxButtonCancelar.Enabled = True
        uxButtonVolver.Visible = False
        ' Sets the cancel caption so uxButtonCancelar_Click treats the next click as a cancel
        ' request.
        uxButtonCancelar.Text = sCadenaCancelar
        uxButtonCancelar.Image = GLOBAL_ResourceManager.GetObject("Stop16")
    End Sub


    ' Muestra el panel de la vista pedida, en el hueco de la ventana, y oculta los demás.
    Private Sub CambiaVista(ByVal iVista As Vista)
        ' Panel order must match the Vista values, because the enum value indexes this array.
        ' Switching to Progreso resets the progress panel first.
        Dim panelVista As Panel() = {uxPanelComponentes, uxPanelProgreso, uxPanelOpciones, uxPanelSimplificado}
        If iVista = Vista.Progreso Then InicializaPanelProgreso()
        For Each panel As Panel In panelVista
            ' Every panel is moved to the origin; only the chosen one stays visible and is brought
            ' to the front.
            panel.Location = New Point(0, 0)
            panel.Visible = panel Is panelVista(iVista)
        Next
        panelVista(iVista).BringToFront()
        iVistaActual = iVista
    End Sub

    ' Cierra el splash desde su propio hilo en cuanto tiene ventana.
    Private Sub TerminaSplash()
        ' Waits up to 10 seconds, checking every 20 ms, for the splash window handle. If the
        ' handle never appears, the method returns without closing anything. Invoke runs Cierra on
        ' the splash's own thread.
        Dim dtLimite As Date = Date.Now.AddSeconds(10)
        While Not mySplashForm.IsHandleCreated AndAlso Date.Now < dtLimite
            Threading.Thread.Sleep(20)
        End While
        If mySplashForm.IsHandleCreated Then mySplashForm.Invoke(New CierraSplash(AddressOf mySplashForm.Cierra))
    End Sub

    'Muestra un aviso de que hay que esperar porque los componentes están abiertos
    Private Sub CompruebaProcesoRemoto()
        Try
            ' Does nothing unless bRemoto is set. On the first running process with the caller's
            ' name, it writes a 128-byte temporal.temp into sRutaDescarga, ignoring failures, and
            ' shows AvisoForm modally before scanning stops. Any other error is swallowed.
            If bRemoto Then
                Dim procesos() As Process
                Dim proceso As Process

                procesos = Process.GetProcesses(Environment.MachineName)
                For Each proceso In procesos
                    If String.Equals(proceso.ProcessName, sProcesoLlamadorParametro) Then
                        Try
                            Dim fs As FileStream

                            fs = File.Create(sRutaDescarga & "\" & "temporal.temp")
                            fs.SetLength(128)
                            fs.Close()
                        Catch ex As Exception

                        End Try
                        Dim oAvisoForm As New AvisoForm
                        oAvisoForm.ShowDialog()
                        Exit For
                    End If

                Next
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Function CogeRegistroActual()
        ' Returns the grid's current record as Object, with no declared type.
        Return ControlUX.CogeRegistroActual(uxDataGridView)
    End Function

    Private Sub CompruebaModoApertura()

        Dim sRutaProgramaCargador As String
        Dim sParametrosProgramaCargador As String
        Try
            'Comprobamos si la aplicacion se ha abierto desde el Programa Cargador
            sRutaProgramaCargador = CogeRutaProgramaCargador()
            sParametrosProgramaCargador = CogeParametrosProgramaCargador()
            BorraConfigProgramaCargador()
            ' CogeParametrosProgramaCargador always begins with ' /m 1 ', which is six characters,
            ' so a length of 6 or less means no parameter was stored.
            If sRutaProgramaCargador = String.Empty Or sParametrosProgramaCargador.Length <= 6 Then
                Exit Sub
            End If
            ' A path equal to sCadenaNulo is the value BorraConfigProgramaCargador leaves behind.
            ' Otherwise the loader command is built from the stored path, the loader file name,
            ' sCadenaParametroLoader and the parameters, and this process ends. Errors, including
            ' a missing configuration file, are ignored.
            If Not String.Equals(sRutaProgramaCargador, sCadenaNulo) Then
                Shell(sRutaProgramaCargador & "/LoaderActualizacion.exe " & sCadenaParametroLoader & sParametrosProgramaCargador, AppWinStyle.NormalFocus)
                End
            End If
        Catch
            'En teoria no tiene que pasar nada aqui
        End Try
    End Sub
    Private Sub GuardaConfigProgramaCargador()
        ' Reads, changes and rewrites the configuration XML. Each parameter is a table with one
        ' row and one 'Valor' column, created when missing, and other tables in the file are kept.
        ' Booleans are stored as 1 or 0, which CogeParametrosPrograma turns back into Booleans
        ' with CBool.
        Dim odataSet As New DataSet
        Dim sb As New StringBuilder
        If File.Exists(GLOBAL_Ruta & "\" & sXMLConfiguracion) Then
            odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
        Else
            odataSet = New DataSet
        End If
        With odataSet
            If Not .Tables.Contains("RutaProgramaCargador") Then
                .Tables.Add("RutaProgramaCargador")
                .Tables("RutaProgramaCargador").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("RutaProgramaCargador")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                ' The stored loader value is the full executable path with a trailing space.
                .Rows(0).Item("Valor") = sRutaProgramaLlamadorParametro & "\LoaderActualizacion.exe "
            End With

            If Not .Tables.Contains("ParametroIdAplicacion") Then
                .Tables.Add("ParametroIdAplicacion")
                .Tables("ParametroIdAplicacion").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroIdAplicacion")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = iIdAplicacionParametro
            End With
            If Not .Tables.Contains("ParametroProcesoLlamador") Then
                .Tables.Add("ParametroProcesoLlamador")
                .Tables("ParametroProcesoLlamador").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroProcesoLlamador")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sProcesoLlamadorParametro
            End With
            If Not .Tables.Contains("ParametroNombrePrograma") Then
                .Tables.Add("ParametroNombrePrograma")
                .Tables("ParametroNombrePrograma").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroNombrePrograma")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sNombreProgramaParametro
            End With
            If Not .Tables.Contains("RutaProgramaLLamador") Then
                .Tables.Add("RutaProgramaLLamador")
                .Tables("RutaProgramaLLamador").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("RutaProgramaLLamador")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sRutaProgramaLlamadorParametro
            End With
            If Not .Tables.Contains("ParametroServidor") Then
                .Tables.Add("ParametroServidor")
                .Tables("ParametroServidor").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroServidor")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sServidorParametro
            End With
            If Not .Tables.Contains("ParametroBaseDatos") Then
                .Tables.Add("ParametroBaseDatos")
                .Tables("ParametroBaseDatos").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroBaseDatos")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sBaseDatosParametro
            End With
            If Not .Tables.Contains("ParametroRutaDescarga") Then
                .Tables.Add("ParametroRutaDescarga")
                .Tables("ParametroRutaDescarga").Columns.Add("Valor", GetType(String))
            End If
            With .Tables("ParametroRutaDescarga")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = sRutaDescarga
            End With

            If Not .Tables.Contains("ParametroForzadoObligatorio") Then
                .Tables.Add("ParametroForzadoObligatorio")
                .Tables("ParametroForzadoObligatorio").Columns.Add("Valor", GetType(Integer))
            End If
            With .Tables("ParametroForzadoObligatorio")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = IIf(bForzadoObligatorio, 1, 0)
            End With
            If Not .Tables.Contains("ParametroCerrarProcesos") Then
                .Tables.Add("ParametroCerrarProcesos")
                .Tables("ParametroCerrarProcesos").Columns.Add("Valor", GetType(Integer))
            End If
            With .Tables("ParametroCerrarProcesos")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = IIf(bCerrarProcesos, 1, 0)
            End With
            If Not .Tables.Contains("ParametroOnix") Then
                .Tables.Add("ParametroOnix")
                .Tables("ParametroOnix").Columns.Add("Valor", GetType(Integer))
            End If
            With .Tables("ParametroOnix")
                If .Rows.Count = 0 Then
                    .Rows.Add(.NewRow)
                End If
                .Rows(0).Item("Valor") = IIf(bOnix, 1, 0)
            End With
        End With
        odataSet.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
    End Sub

    Private Function CogeRutaProgramaCargador() As String
        Dim odataSet As New DataSet

        ' ReadXml throws when the configuration file does not exist; CompruebaModoApertura catches
        ' that. The function returns the first row's value, or an empty string when the table is
        ' missing or has no rows.
        odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
        If odataSet.Tables.Contains("RutaProgramaCargador") AndAlso _
            odataSet.Tables("RutaProgramaCargador").Rows.Count <> 0 Then
            Return CStr(odataSet.Tables("RutaProgramaCargador").Rows(0).Item("Valor"))
        Else
            Return String.Empty
        End If

    End Function
    Private Function CogeParametrosProgramaCargador() As String
        Dim odataSet As New DataSet
        Dim sParametros As String = String.Empty
        Dim sTmp As String

        ' Builds the loader's argument string: ' /m 1 ' followed by each stored parameter as a
        ' quoted switch. With id 7, process 'App' and no program name, the result is ' /m 1 "/p 7"
        ' "/e App" '. The /d value keeps a trailing space inside its quotes.
        odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
        sParametros = sParametros & " /m " & "1" & " "
        If odataSet.Tables.Contains("ParametroIdAplicacion") AndAlso _
            odataSet.Tables("ParametroIdAplicacion").Rows.Count <> 0 Then
            sTmp = """" & "/" & "p " & CStr(odataSet.Tables("ParametroIdAplicacion").Rows(0).Item("Valor"))
            sParametros = sParametros & sTmp & """" & " "
        End If
        If odataSet.Tables.Contains("ParametroProcesoLlamador") AndAlso _
            odataSet.Tables("ParametroProcesoLlamador").Rows.Count <> 0 Then
            sTmp = """" & "/" & "e " & CStr(odataSet.Tables("ParametroProcesoLlamador").Rows(0).Item("Valor"))
            sParametros = sParametros & sTmp & """" & " "
        End If
        If odataSet.Tables.Contains("ParametroNombrePrograma") AndAlso _
            odataSet.Tables("ParametroNombrePrograma").Rows.Count <> 0 Then
            sTmp = """" & "/" & "d " & CStr(odataSet.Tables("ParametroNombrePrograma").Rows(0).Item("Valor")) & " "
            sParametros = sParametros & sTmp & """" & " "
        End If

        Return sParametros

    End Function
    Private Function CogeParametrosPrograma() As Boolean
        Dim odataSet As New DataSet
        Dim sParametros As String = String.Empty

        ' Returns True only when the file exists and holds ParametroIdAplicacion. The other
        ' parameters are optional, and when one is absent its field keeps its current value.
        ' ParametroNombrePrograma is not read here.
        If File.Exists(GLOBAL_Ruta & "\" & sXMLConfiguracion) Then
            odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
            If odataSet.Tables.Contains("ParametroIdAplicacion") AndAlso _
                odataSet.Tables("ParametroIdAplicacion").Rows.Count <> 0 Then
                iIdAplicacionParametro = CInt(odataSet.Tables("ParametroIdAplicacion").Rows(0).Item("Valor"))
                If odataSet.Tables.Contains("ParametroProcesoLlamador") AndAlso _
                    odataSet.Tables("ParametroProcesoLlamador").Rows.Count <> 0 Then
                    sProcesoLlamadorParametro = CStr(odataSet.Tables("ParametroProcesoLlamador").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroServidor") AndAlso _
                    odataSet.Tables("ParametroServidor").Rows.Count <> 0 Then
                    sServidorParametro = CStr(odataSet.Tables("ParametroServidor").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroBaseDatos") AndAlso _
                    odataSet.Tables("ParametroBaseDatos").Rows.Count <> 0 Then
                    sBaseDatosParametro = CStr(odataSet.Tables("ParametroBaseDatos").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroRutaDescarga") AndAlso _
                    odataSet.Tables("ParametroRutaDescarga").Rows.Count <> 0 Then
                    sRutaDescarga = CStr(odataSet.Tables("ParametroRutaDescarga").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("RutaProgramaLLamador") AndAlso _
                    odataSet.Tables("RutaProgramaLLamador").Rows.Count <> 0 Then
                    sRutaProgramaLlamadorParametro = CStr(odataSet.Tables("RutaProgramaLLamador").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroForzadoObligatorio") AndAlso _
                    odataSet.Tables("ParametroForzadoObligatorio").Rows.Count <> 0 Then
                    bForzadoObligatorio = CBool(odataSet.Tables("ParametroForzadoObligatorio").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroCerrarProcesos") AndAlso _
                    odataSet.Tables("ParametroCerrarProcesos").Rows.Count <> 0 Then
                    bCerrarProcesos = CBool(odataSet.Tables("ParametroCerrarProcesos").Rows(0).Item("Valor"))
                End If
                If odataSet.Tables.Contains("ParametroOnix") AndAlso _
                    odataSet.Tables("ParametroOnix").Rows.Count <> 0 Then
                    bOnix = CBool(odataSet.Tables("ParametroOnix").Rows(0).Item("Valor"))
                End If

                ' The parameter tables are then removed, so the same values are not applied on a
                ' later start.
                BorraConfigPrograma()
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    Private Sub BorraConfigProgramaCargador()

        Dim odataSet As New DataSet

        ' Unlike BorraConfigPrograma, the tables are kept and each value is overwritten with
        ' sCadenaNulo, which CompruebaModoApertura compares against. A missing file is created
        ' empty.
        If File.Exists(GLOBAL_Ruta & "\" & sXMLConfiguracion) Then
            odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)

            If odataSet.Tables.Contains("RutaProgramaCargador") AndAlso _
             odataSet.Tables("RutaProgramaCargador").Rows.Count <> 0 Then
                odataSet.Tables("RutaProgramaCargador").Rows(0).Item("Valor") = sCadenaNulo
            End If

            If odataSet.Tables.Contains("ParametroIdAplicacion") AndAlso _
             odataSet.Tables("ParametroIdAplicacion").Rows.Count <> 0 Then
                odataSet.Tables("ParametroIdAplicacion").Rows(0).Item("Valor") = sCadenaNulo
            End If

            If odataSet.Tables.Contains("ParametroProcesoLlamador") AndAlso _
             odataSet.Tables("ParametroProcesoLlamador").Rows.Count <> 0 Then
                odataSet.Tables("ParametroProcesoLlamador").Rows(0).Item("Valor") = sCadenaNulo
            End If

            If odataSet.Tables.Contains("ParametroNombrePrograma") AndAlso _
            odataSet.Tables("ParametroNombrePrograma").Rows.Count <> 0 Then
                odataSet.Tables("ParametroNombrePrograma").Rows(0).Item("Valor") = sCadenaNulo
            End If
            If odataSet.Tables.Contains("RutaProgramaLLamador") AndAlso _
                odataSet.Tables("RutaProgramaLLamador").Rows.Count <> 0 Then
                odataSet.Tables("RutaProgramaLLamador").Rows(0).Item("Valor") = sCadenaNulo
            End If

            If odataSet.Tables.Contains("ParametroServidor") AndAlso _
            odataSet.Tables("ParametroServidor").Rows.Count <> 0 Then
                odataSet.Tables("ParametroServidor").Rows(0).Item("Valor") = sCadenaNulo
            End If
            If odataSet.Tables.Contains("ParametroBaseDatos") AndAlso _
            odataSet.Tables("ParametroBaseDatos").Rows.Count <> 0 Then
                odataSet.Tables("ParametroBaseDatos").Rows(0).Item("Valor") = sCadenaNulo
            End If
            If odataSet.Tables.Contains("ParametroRutaDescarga") AndAlso _
            odataSet.Tables("ParametroRutaDescarga").Rows.Count <> 0 Then
                odataSet.Tables("ParametroRutaDescarga").Rows(0).Item("Valor") = sCadenaNulo
            End If

            If odataSet.Tables.Contains("ParametroForzadoObligatorio") AndAlso _
            odataSet.Tables("ParametroForzadoObligatorio").Rows.Count <> 0 Then
                odataSet.Tables("ParametroForzadoObligatorio").Rows(0).Item("Valor") = sCadenaNulo
            End If
            If odataSet.Tables.Contains("ParametroCerrarProcesos") AndAlso _
            odataSet.Tables("ParametroCerrarProcesos").Rows.Count <> 0 Then
                odataSet.Tables("ParametroCerrarProcesos").Rows(0).Item("Valor") = sCadenaNulo
            End If
            If odataSet.Tables.Contains("ParametroOnix") AndAlso _
            odataSet.Tables("ParametroOnix").Rows.Count <> 0 Then
                odataSet.Tables("ParametroOnix").Rows(0).Item("Valor") = sCadenaNulo
            End If

        Else
            odataSet = New DataSet
        End If
        odataSet.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
    End Sub

    Private Sub BorraConfigPrograma()

        Dim odataSet As New DataSet

        ' Removes the parameter tables entirely and keeps any other table; a missing file is
        ' written as an empty DataSet.
        If File.Exists(GLOBAL_Ruta & "\" & sXMLConfiguracion) Then
            odataSet.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
            If odataSet.Tables.Contains("RutaProgramaCargador") Then
                odataSet.Tables.Remove(odataSet.Tables("RutaProgramaCargador"))
            End If
            If odataSet.Tables.Contains("ParametroIdAplicacion") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroIdAplicacion"))
            End If
            If odataSet.Tables.Contains("ParametroProcesoLlamador") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroProcesoLlamador"))
            End If
            If odataSet.Tables.Contains("ParametroNombrePrograma") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroNombrePrograma"))
            End If
            If odataSet.Tables.Contains("RutaProgramaLLamador") Then
                odataSet.Tables.Remove(odataSet.Tables("RutaProgramaLLamador"))
            End If

            If odataSet.Tables.Contains("ParametroServidor") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroServidor"))
            End If
            If odataSet.Tables.Contains("ParametroBaseDatos") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroBaseDatos"))
            End If
            If odataSet.Tables.Contains("ParametroRutaDescarga") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroRutaDescarga"))
            End If

            If odataSet.Tables.Contains("ParametroForzadoObligatorio") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroForzadoObligatorio"))
            End If
            If odataSet.Tables.Contains("ParametroCerrarProcesos") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroCerrarProcesos"))
            End If
            If odataSet.Tables.Contains("ParametroOnix") Then
                odataSet.Tables.Remove(odataSet.Tables("ParametroOnix"))
            End If
        Else
            odataSet = New DataSet
        End If
        odataSet.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
    End Sub

    'Es el evento click del boton de salir para controlar si se llama a la ejecucion de otro programa
    Private Sub uxbtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxbtnSalir.Click
        ' Starts the caller's executable only when bEjecutarAlSalir is set; in every case the
        ' process then ends.
        If bEjecutarAlSalir Then
            'Llamar al ejecutable pasado por parámetros
            Dim myProcess As New Process
            myProcess.StartInfo.FileName = sRutaProgramaLlamadorParametro & "\" & sProcesoLlamadorParametro & ".exe"
            myProcess.Start()
        End If
        End
    End Sub
End Class
