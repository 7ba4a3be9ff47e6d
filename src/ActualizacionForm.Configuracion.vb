Option Strict Off
Option Explicit On

Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Conexion
Imports Recursos.Comun.Actualizacion
Imports System.Data.SqlClient
Partial Public Class ActualizacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

#Region "Actualizador Simplificado"

    'Código para el Actualizador que se baja los datos directamente


    Private Sub myActualizadorSimplificado_ProgresoRealizado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.ProgresoRealizado
        Try
            ' Both byte counts are divided by iConvByteMega and shown with two decimals. The total
            ' is the current module's ModuloInfo.TamañoDescarga, or the updater's own
            ' TamañoDescarga when that value is null. The label covers only the current module,
            ' while the bar below covers the whole run.
            uxLabelBytesSimplificado.Text = "Completados " & Format(myActualizadorSimplificado.BytesRecibidos / iConvByteMega, "N2") & " MB de " & Format(CDbl(Datos.IsNullOrNothing(myModuloActual.ModuloInfo.TamañoDescarga, myActualizadorSimplificado.TamañoDescarga)) / iConvByteMega, "N2") & " MB"

            ' The percentage adds the bytes of modules already downloaded (lBytesDescargados) to
            ' the current module's bytes, over the total of all downloads. The bar is held at 99
            ' whenever this rounds to 100. For example, 40 MB earlier plus 59.6 MB now, out of 100
            ' MB, gives 99.6, which CInt rounds to 100, so the bar shows 99.
            If CInt((myActualizadorSimplificado.BytesRecibidos + lBytesDescargados) / lTamañoDescargaTotal * 100) = 100 Then
                uxProgressBarSimplificado.Value = 99
            Else
                ' Under Option Strict Off, the Double result is converted implicitly when it is
                ' assigned to the Integer Value.
                uxProgressBarSimplificado.Value = (myActualizadorSimplificado.BytesRecibidos + lBytesDescargados) / lTamañoDescargaTotal * 100
            End If
            uxLabelPorcentajeSimplificado.Text = uxProgressBarSimplificado.Value & " %"

            ' When the current module's bytes reach its declared size, the status switches to
            ' installing. sNumeroActualizacion is appended to the text and is set to "." when the
            ' updater updates itself.
            If (myActualizadorSimplificado.BytesRecibidos = myModuloActual.ModuloInfo.TamañoDescarga) Then
                uxlblEstadoSimplificado.Text = " Instalando actualización" & sNumeroActualizacion
            End If
        Catch
            ' If any step above throws, such as a null module size or a bar value the control
            ' rejects, the label shows only the received megabytes and the bar resets to zero.
            uxLabelBytesSimplificado.Text = "Completados " & Format(myActualizadorSimplificado.BytesRecibidos / iConvByteMega, "N2") & " MB de (desconocido)"
            uxProgressBarSimplificado.Value = 0
            uxLabelPorcentajeSimplificado.Text = "0 %"
        End Try
    End Sub

    Private Sub myActualizadorSimplificado_InicioInstalacion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.InicioInstalacion
        ' Adds the finished module's bytes to the running total before installation starts. This
        ' is what keeps the percentage cumulative when the next module's BytesRecibidos restarts
        ' from zero.
        lBytesDescargados += myActualizadorSimplificado.BytesRecibidos
    End Sub

    Private Sub myActualizadorSimplificado_FinInstalacion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.FinInstalacion
    End Sub

    ''' <summary>
    ''' Two endings are possible. When bActualizandoActualizador is set, the downloaded file is
    ''' launched and the application ends. Otherwise the finish is recorded and the calling program
    ''' is started, either at once in forced mode (/m) or after the user agrees. If the user
    ''' declines, bEjecutarAlSalir defers the launch.
    ''' </summary>
    Private Sub myActualizadorSimplificado_Finalizado(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.Finalizado
        If bActualizandoActualizador Then
            ' The file is launched from the download folder with the archive name configured in
            ' ActualizaActualizadorSimplificado. End then stops this process at once, so no later
            ' code in this handler or form runs.
            Shell(myActualizadorSimplificado.RutaDescarga & "\" & myActualizadorSimplificado.Archivo, AppWinStyle.MinimizedFocus)
            End
        Else
            ActualizacionSimplificadaTerminada()
            If Not bForzadoObligatorio Then
                If MsgBox("Actualización completada, ¿Desea ejecutar el programa?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Actualización completada.") = MsgBoxResult.Yes Then

                    Dim myProcess As New Process
                    ' The executable path is built from the /r folder and the /e process name.
                    ' Both default to String.Empty in InicializaVariablesGenerales when those
                    ' switches are absent.
                    myProcess.StartInfo.FileName = sRutaProgramaLlamadorParametro & "\" & sProcesoLlamadorParametro & ".exe"
                    myProcess.Start()
                    End
                Else
                    bEjecutarAlSalir = True
                End If
            Else
                Dim myProcess As New Process
                myProcess.StartInfo.FileName = sRutaProgramaLlamadorParametro & "\" & sProcesoLlamadorParametro & ".exe"
                myProcess.Start()
                End
            End If
        End If
    End Sub

    Private Sub myActualizadorSimplificado_RealizandoCopiasLocales(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.RealizandoCopiasLocales
        uxlblEstadoSimplificado.Text = "Realizando copias locales."
    End Sub

    Private Sub myActualizadorSimplificado_InicioCancelacion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.InicioCancelacion
        uxlblEstadoSimplificado.Text = "Cancelando la actualización."
    End Sub

    Private Sub myActualizadorSimplificado_FinCancelacion(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.FinCancelacion
        uxlblEstadoSimplificado.Text = "Se ha cancelado la actualización."
        ' Progress displays are reset only for a clean cancel. When the updater holds an
        ' exception, the last progress values stay on screen.
        If myActualizadorSimplificado.Excepcion Is Nothing Then
            uxProgressBarSimplificado.Value = 0
            uxLabelPorcentajeSimplificado.Text = uxProgressBarSimplificado.Value & " %"
            uxLabelBytesSimplificado.Text = String.Empty
        End If
        ' A cancelled forced update drops forced mode and returns to the simple-update view, so a
        ' later finish asks before launching the program.
        If bForzadoObligatorio Then
            bForzadoObligatorio = False
            CambiaVista(Vista.ActualizacionSencilla)
        End If
    End Sub

    ''' <summary>
    ''' Runs the updater against its own module. It resets the run counters, makes
    ''' myModuloActualizador the only module, so the total size equals its download size, and
    ''' configures a new ActualizadorAsync from the shared server settings. Progress and completion
    ''' then arrive through the handlers above.
    ''' </summary>
    Private Sub ActualizaActualizadorSimplificado()
        MsgBox("Es necesario actualizar el actualizador.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Es necesario actualizar.")
        uxlblEstadoSimplificado.Visible = True
        uxLabelBytesSimplificado.Visible = True
        uxPictureBoxFinalizadoSimplificado.Visible = False
        uxPictureBoxFinalizadoSimplificado.Left = 317
        uxLabelFinalizadoSimplificado.Visible = False

        iActualizaciones = 0
        sNumeroActualizacion = ""
        lBytesDescargados = 0
        bError = False
        lTamañoDescargaTotal = 0

        ' myModuloActual is shared form state that the progress handler reads, so it must point at
        ' the updater module before the download starts.
        myModuloActual = myModuloActualizador
        lTamañoDescargaTotal = myModuloActual.ModuloInfo.TamañoDescarga
        iActualizaciones = 1
        sNumeroActualizacion = "."

        'Iniciamos la actualización de los ficheros.	
        myActualizadorSimplificado = New ActualizadorAsync
        ' The same archive name is used for the remote file and the local destination file.
        myActualizadorSimplificado.DireccionHttp = sDireccionHttpActualizacion
        myActualizadorSimplificado.Archivo = myModuloActual.ModuloInfo.NombreRAR
        myActualizadorSimplificado.ArchivoDestino = myModuloActual.ModuloInfo.NombreRAR
        myActualizadorSimplificado.Contrasena = sContrasenaActualizacion
        myActualizadorSimplificado.CopiaACarpetasLocales = True
        myActualizadorSimplificado.RutaDescarga = myModuloActualizador.DataRow.Item("RutaInstalacion").ToString
        ' A leading "$" marks a path relative to the folder returned by
        ' WindowsAPI.CogerRutaArchivosPrograma. For example, "$App\Upd" becomes "App\Upd" and is
        ' then prefixed with that folder and a backslash.
        If myActualizadorSimplificado.RutaDescarga.StartsWith("$") Then
            myActualizadorSimplificado.RutaDescarga = Microsoft.VisualBasic.Right(myActualizadorSimplificado.RutaDescarga, myActualizadorSimplificado.RutaDescarga.Length - 1)
            myActualizadorSimplificado.RutaDescarga = WindowsAPI.CogerRutaArchivosPrograma() & "\" & myActualizadorSimplificado.RutaDescarga
        End If
        myActualizadorSimplificado.Servidor = sServidorActualizacion

        ' This always uses the main download with no local folder, regardless of the user's
        ' default route. It also overwrites the form-wide iTipoDescarga and
        ' sCarpetaLocalPredeterminada that EstableceValoresOpciones sets.
        iTipoDescarga = ActualizadorAsync.TipoDescarga.Principal
        sCarpetaLocalPredeterminada = String.Empty

        myActualizadorSimplificado.CarpetaLocal = sCarpetaLocalPredeterminada
        myActualizadorSimplificado.Tipo = iTipoDescarga
        myActualizadorSimplificado.Usuario = sUsuarioActualizacion
        myActualizadorSimplificado.TamañoDescarga = myModuloActualizador.ModuloInfo.TamañoDescarga

        ' CarpetasLocales receives a one-element array holding the empty default folder.
        Dim sCarpetasLocales(0) As String
        sCarpetasLocales(0) = sCarpetaLocalPredeterminada
        myActualizadorSimplificado.CarpetasLocales = sCarpetasLocales
        myActualizadorSimplificado.AbrirArchivoAlFinalizar = False
        GuardaConfigProgramaCargador()

        myActualizadorSimplificado.Actualiza()
    End Sub

#End Region


    ''' <summary>
    ''' Loads the list of download routes. Without a /s server switch, the list comes as XML from
    ''' the distribution web service; with /s, it comes from the up_ac_RutasDescarga_Select
    ''' procedure. The routes are then narrowed to the main route(s) plus the saved default and
    ''' evaluated by EstableceValoresOpciones.
    ''' </summary>
    Private Sub InicializaOpciones()
        Dim sListaRutasDescarga As String = String.Empty
        Dim readerRutas As IO.StringReader
        Dim myDataSetRutasDescarga As DataSet
        Dim myDataTableRutas As DataTable

        myDataSetRutasDescarga = New DataSet

        ' The web service is contacted even when /s is given. That sets bServicioWebDisponible and
        ' leaves myServicio configured for InicializaOpcionesCompleto.
        Try
            myServicio = New com.zalmevia.tecnodistribucion.DistribucionSrv
            myServicio.Url = sUrl1
            myServicio.Proxy = Nothing
            sListaRutasDescarga = myServicio.CogeRutasDescargaPorIdAplicacion(iIdAplicacionParametro)
            ' The flag is set only after the call returns, so any exception marks the service
            ' unavailable.
            bServicioWebDisponible = True
        Catch
            bServicioWebDisponible = False
        End Try

        If Not bServicioWebDisponible Then
            ' The second address is tried only when the first failed and sUrl2 is not empty.
            If Not (sUrl2.Equals(String.Empty)) Then
                Try
                    myServicio = New com.zalmevia.tecnodistribucion.DistribucionSrv
                    myServicio.Url = sUrl2
                    myServicio.Proxy = Nothing
                    sListaRutasDescarga = myServicio.CogeRutasDescargaPorIdAplicacion(iIdAplicacionParametro)
                    bServicioWebDisponible = True
                Catch
                    bServicioWebDisponible = False
                End Try
            End If
        End If

        ' Without /s the web service is the only source of routes. If both addresses failed, the
        ' splash is closed (unless /o set bOnix), a message is shown and the application ends.
        If String.Equals(sServidorParametro, String.Empty) Then
            If Not bServicioWebDisponible Then
                If Not bOnix Then TerminaSplash()
                MsgBox("No se ha podido conectar con el servicio de distribución, compruebe la conexión y vuelva a intentarlo.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
                End
            End If
            ' The XML must contain a table named RutasDescargaPorIdAplicacion. Tables.Item returns
            ' Nothing for a missing name, and the column additions below would then fail.
            readerRutas = New IO.StringReader(sListaRutasDescarga)
            myDataSetRutasDescarga.ReadXml(readerRutas)
            myDataTableRutasDescarga = myDataSetRutasDescarga.Tables.Item("RutasDescargaPorIdAplicacion")
        Else
            myDataTableRutasDescarga = Recursos.Comun.Datos.Select("up_ac_RutasDescarga_Select")
        End If

        ' These four columns are computed locally and filled by EstableceValoresOpciones. They are
        ' added to a freshly loaded table on each call, since adding an existing column name would
        ' throw.
        With myDataTableRutasDescarga.Columns
            .Add("Disponible", System.Type.GetType("System.Byte"))
            .Add("DisponibleDesc", System.Type.GetType("System.String"))
            .Add("Predeterminado", System.Type.GetType("System.Byte"))
            .Add("PredeterminadoDesc", System.Type.GetType("System.String"))
        End With

        ' Keeps the main route(s) and the saved default. With a saved default of 7, the filter is
        ' "Principal = 1 OR IdRutaDescarga = 7"; with -1 (none saved), only main routes remain.
        ' ToTable copies the rows, so the computed values are written to the copy, not to
        ' myDataTableRutasDescarga.
        myDataTableRutasDescarga.DefaultView.RowFilter = "Principal = 1 OR IdRutaDescarga = " & iIdRutaPredeterminadaDescarga
        myDataTableRutas = myDataTableRutasDescarga.DefaultView.ToTable
        EstableceValoresOpciones(myDataTableRutas)
    End Sub

    ''' <summary>
    ''' Loads the full, unfiltered route list for the options grid. When /s is absent, it relies on
    ''' myServicio having been created by InicializaOpciones with whichever address answered. The
    ''' computed columns are filled on the table itself before it is bound and coloured.
    ''' </summary>
    Private Sub InicializaOpcionesCompleto()

        If String.Equals(sServidorParametro, String.Empty) Then
            Dim myDataSet As DataSet
            Dim reader As IO.StringReader

            myDataSet = New DataSet
            reader = New IO.StringReader(myServicio.CogeRutasDescargaPorIdAplicacion(iIdAplicacionParametro))
            myDataSet.ReadXml(reader)
            myDataTableRutasDescarga = myDataSet.Tables.Item("RutasDescargaPorIdAplicacion")

        Else
            myDataTableRutasDescarga = Recursos.Comun.Datos.Select("up_ac_RutasDescarga_Select")
        End If

        With myDataTableRutasDescarga.Columns
            .Add("Disponible", System.Type.GetType("System.Byte"))
            .Add("DisponibleDesc", System.Type.GetType("System.String"))
            .Add("Predeterminado", System.Type.GetType("System.Byte"))
            .Add("PredeterminadoDesc", System.Type.GetType("System.String"))
        End With

        EstableceValoresOpciones(myDataTableRutasDescarga)
        ControlUX.CargaGrid(myDataTableRutasDescarga, uxDataGridViewRutasDescarga)
        PintarDataGridViewOpciones()
    End Sub

    ''' <summary>
    ''' For each route, this sets availability and the default flag, and for the default route it
    ''' sets the shared download state (iTipoDescarga, sCarpetaLocalPredeterminada,
    ''' iPosibilidadDescarga). The main route also supplies the server, user, password and HTTP
    ''' address. If no default was saved, the main route becomes the default and is written to the
    ''' XML configuration.
    ''' </summary>
    Private Sub EstableceValoresOpciones(ByRef myDataTable As DataTable)
        For Each myDataRow As DataRow In myDataTable.Rows
            ' Principal 0 is a local folder route, available when its Carpeta folder exists.
            ' Principal 1 is the main route, available when a network was detected. Any other
            ' value leaves Disponible empty.
            Select Case CByte(myDataRow.Item("Principal"))
                Case 0
                    If My.Computer.FileSystem.DirectoryExists(myDataRow.Item("Carpeta")) Then
                        myDataRow.Item("Disponible") = 1
                        myDataRow.Item("DisponibleDesc") = "Sí"
                    Else
                        myDataRow.Item("Disponible") = 0
                        myDataRow.Item("DisponibleDesc") = "No"
                    End If
                Case 1
                    If bAccesoInternet Then
                        myDataRow.Item("Disponible") = 1
                        myDataRow.Item("DisponibleDesc") = "Sí"
                    Else
                        myDataRow.Item("Disponible") = 0
                        myDataRow.Item("DisponibleDesc") = "No"
                    End If
                    iIdRutaPrincipalDescarga = myDataRow.Item("IdRutaDescarga")
                    sServidorPrincipal = myDataRow.Item("Servidor")
                    sUsuarioPrincipal = myDataRow.Item("Usuario")
                    sContrasenaPrincipal = myDataRow.Item("Contrasena")
                    ' DireccionHttp is optional. The column check is made on the shared route
                    ' table, and a missing column or a DBNull value gives an empty address.
                    If myDataTableRutasDescarga.Columns.Contains("DireccionHttp") AndAlso Not myDataRow.Item("DireccionHttp") Is DBNull.Value Then
                        sDireccionHttpPrincipal = myDataRow.Item("DireccionHttp")
                    Else
                        sDireccionHttpPrincipal = String.Empty
                    End If

                    ' -1 is the "no default saved for this application" value set by
                    ' InicializaVariablesActualizacion. Setting it here, before the check below,
                    ' marks this main row as the default in the same pass.
                    If iIdRutaPredeterminadaDescarga = -1 Then
                        iIdRutaPredeterminadaDescarga = iIdRutaPrincipalDescarga
                        'Actualizamos el fichero de configuración
                        Dim myDataRowPredeterminada As DataRow
                        ' Only the configuration row whose IdAplicacion matches the /p application
                        ' is updated. The file is then rewritten in the program folder.
                        For Each myDataRowPredeterminada In myDataSetConfigActualizacion.Tables.Item("RutaPredeterminadaDescarga").Rows
                            If CInt(myDataRowPredeterminada.Item("IdAplicacion")) = iIdAplicacionParametro Then
                                myDataRowPredeterminada.Item("Valor") = iIdRutaPredeterminadaDescarga
                                Exit For
                            End If
                        Next
                        myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
                    End If
            End Select

            If CInt(myDataRow.Item("IdRutaDescarga")) = iIdRutaPredeterminadaDescarga Then
                myDataRow.Item("Predeterminado") = 1
                myDataRow.Item("PredeterminadoDesc") = "Sí"
                ' Tipo 0 selects the main download and clears the local folder, but changes
                ' iPosibilidadDescarga only when the route is also Principal. Any other Tipo uses
                ' the route's Carpeta as a local folder, split by whether it is available.
                If CInt(myDataRow.Item("Tipo")) = 0 Then
                    iTipoDescarga = ActualizadorAsync.TipoDescarga.Principal
                    sCarpetaLocalPredeterminada = String.Empty
                    If CInt(myDataRow.Item("Principal")) = 1 Then
                        iPosibilidadDescarga = PosibilidadDescarga.PrincipalPredeterminada
                    End If
                Else
                    iTipoDescarga = ActualizadorAsync.TipoDescarga.CarpetaLocal

                    If CInt(myDataRow.Item("Disponible")) = 1 Then
                        iPosibilidadDescarga = PosibilidadDescarga.CarpetaLocalPredeterminadaAcceso
                    Else
                        iPosibilidadDescarga = PosibilidadDescarga.CarpetaLocalPredeterminadaNoAcceso
                    End If
                    sCarpetaLocalPredeterminada = myDataRow.Item("Carpeta")
                End If

            Else
                myDataRow.Item("Predeterminado") = 0
                myDataRow.Item("PredeterminadoDesc") = "No"
            End If
        Next

    End Sub

    ''' <summary>
    ''' Colours each grid row from its Disponible cell: 1 gives green, and anything else gives
    ''' salmon. It is repeated after sorting so the colours follow the rows as they are now shown.
    ''' </summary>
    Private Sub PintarDataGridViewOpciones()
        Dim myDataGridViewRow As DataGridViewRow

        For Each myDataGridViewRow In uxDataGridViewRutasDescarga.Rows
            If CInt(myDataGridViewRow.Cells.Item("uxColumnRDDisponible").Value) = 1 Then
                myDataGridViewRow.DefaultCellStyle.BackColor = Color.LightGreen
            Else
                myDataGridViewRow.DefaultCellStyle.BackColor = Color.Salmon
            End If
        Next
    End Sub

    Private Sub uxDataGridViewRutasDescarga_Sorted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxDataGridViewRutasDescarga.Sorted
        PintarDataGridViewOpciones()
    End Sub

    ''' <summary>
    ''' Makes the selected grid route the default. It clears every flag, marks the current record,
    ''' stores its Id for this application in the XML configuration, and recomputes the download
    ''' type and folder as the default-route branch of EstableceValoresOpciones does. The two must
    ''' be kept in step.
    ''' </summary>
    Private Sub uxButtonPredeterminado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonPredeterminado.Click
        Dim myDataRowPredeterminada As DataRow
        Dim myDataRow As DataRow
        For Each myDataRowPredeterminada In myDataTableRutasDescarga.Rows
            myDataRowPredeterminada.Item("Predeterminado") = 0
            myDataRowPredeterminada.Item("PredeterminadoDesc") = "No"
        Next

        With ControlUX.CogeRegistroActual(uxDataGridViewRutasDescarga)
            .Item("Predeterminado") = 1
            .Item("PredeterminadoDesc") = "Sí"

            For Each myDataRowPredeterminada In myDataSetConfigActualizacion.Tables.Item("RutaPredeterminadaDescarga").Rows
                If CInt(myDataRowPredeterminada.Item("IdAplicacion")) = iIdAplicacionParametro Then
                    myDataRowPredeterminada.Item("Valor") = CInt(.Item("IdRutaDescarga"))
                    iIdRutaPredeterminadaDescarga = CInt(.Item("IdRutaDescarga"))
                    Exit For
                End If
            Next
            myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)

            ' Assigned again outside the search loop, so the in-memory default changes even when
            ' no configuration row matches the application.
            iIdRutaPredeterminadaDescarga = CInt(.Item("IdRutaDescarga"))

            For Each myDataRow In myDataTableRutasDescarga.Rows
                If CInt(myDataRow.Item("IdRutaDescarga")) = iIdRutaPredeterminadaDescarga Then
                    If CInt(myDataRow.Item("Tipo")) = 0 Then
                        iTipoDescarga = ActualizadorAsync.TipoDescarga.Principal
                        sCarpetaLocalPredeterminada = String.Empty
                        If CInt(myDataRow.Item("Principal")) = 1 Then
                            iPosibilidadDescarga = PosibilidadDescarga.PrincipalPredeterminada
                        End If
                    Else
                        iTipoDescarga = ActualizadorAsync.TipoDescarga.CarpetaLocal

                        If CInt(myDataRow.Item("Disponible")) = 1 Then
                            iPosibilidadDescarga = PosibilidadDescarga.CarpetaLocalPredeterminadaAcceso
                        Else
                            iPosibilidadDescarga = PosibilidadDescarga.CarpetaLocalPredeterminadaNoAcceso
                        End If
                        sCarpetaLocalPredeterminada = myDataRow.Item("Carpeta")
                    End If
                End If
            Next
        End With


        PintarDataGridViewOpciones()
    End Sub

    ''' <summary>
    ''' The remote-access choice is saved immediately. It assumes the configuration has a
    ''' ServidorAccesoRemoto table with at least one row.
    ''' </summary>
    Private Sub uxCheckBoxRemoto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxCheckBoxRemoto.CheckedChanged
        bRemoto = uxCheckBoxRemoto.Checked

        If bRemoto Then
            myDataSetConfigActualizacion.Tables.Item("ServidorAccesoRemoto").Rows.Item(0).Item("Valor") = 1
        Else
            myDataSetConfigActualizacion.Tables.Item("ServidorAccesoRemoto").Rows.Item(0).Item("Valor") = 0
        End If

        myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
    End Sub

    ''' <summary>
    ''' This handler also fires when InicializaVariablesActualizacion checks the box during loading.
    ''' bMostrarMensajeReinicio is false then, so the restart message is shown only for user
    ''' changes.
    ''' </summary>
    Private Sub uxCheckBoxVerVersionesBeta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxCheckBoxVerVersionesBeta.CheckedChanged
        bVerVersionesBeta = uxCheckBoxVerVersionesBeta.Checked

        CompruebaTablaVerVersionesBeta()

        If bVerVersionesBeta Then
            myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Rows.Item(0).Item("Valor") = 1
        Else
            myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Rows.Item(0).Item("Valor") = 0
        End If

        If bMostrarMensajeReinicio Then
            MsgBox("Reinicie el actualizador para que los cambios surtan efecto.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atención")
        End If

        myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
    End Sub

    ''' <summary>
    ''' Adds a one-row VerVersionesBeta table with Valor 0 when the configuration file lacks it, and
    ''' saves the file. Callers can then read and write row 0 without checking. Valor is a String
    ''' column, so readers convert it with CInt.
    ''' </summary>
    Private Sub CompruebaTablaVerVersionesBeta()
        If Not myDataSetConfigActualizacion.Tables.Contains("VerVersionesBeta") Then
            myDataSetConfigActualizacion.Tables.Add("VerVersionesBeta")
            myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Columns.Add("Valor", System.Type.GetType("System.String"))

            myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Rows.Add()
            myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Rows(0).Item("Valor") = 0

            myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
        End If
    End Sub

    Private Sub uxButtonVolverOpciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonVolverOpciones.Click
        CambiaVista(Vista.Componentes)
    End Sub

    ''' <summary>
    ''' Every argument is tested against each switch. The value is the text after the two-character
    ''' switch, trimmed, and a later occurrence overrides an earlier one. For example, "/p12" sets
    ''' the application id to 12. /r gives the caller's folder and /n the program name for the
    ''' title. /m, /c and /o act as flags whatever follows them.
    ''' </summary>
    Private Sub CompruebaParametros()
        Dim sParam As String
        Dim iLongitudModificador As Integer = 2

        '/p-> id de aplicación del producto del que se quiera actualizar
        '/s-> servidor de la base de datos
        '/b-> base de datos
        '/e-> ejecutable que haya llamado al actualizador
        '/d-> ruta del directorio que se quiera descargar

        For Each sParam In My.Application.CommandLineArgs
            If sParam.StartsWith("/s") Then sServidorParametro = sParam.Remove(0, iLongitudModificador).Trim
            If sParam.StartsWith("/b") Then sBaseDatosParametro = sParam.Remove(0, iLongitudModificador).Trim
            ' A /p switch with no number makes CInt fail on the empty string, and the exception is
            ' not caught here.
            If sParam.StartsWith("/p") Then iIdAplicacionParametro = CInt(sParam.Remove(0, iLongitudModificador).Trim)
            If sParam.StartsWith("/e") Then sProcesoLlamadorParametro = sParam.Remove(0, iLongitudModificador).Trim
            If sParam.StartsWith("/d") Then sRutaDescarga = sParam.Remove(0, iLongitudModificador).Trim
            If sParam.StartsWith("/r") Then sRutaProgramaLlamadorParametro = sParam.Remove(0, iLongitudModificador).Trim
            If sParam.StartsWith("/n") Then sNombreProgramaParametro = sParam.Remove(0, iLongitudModificador).Trim
            If sParam.StartsWith("/m") Then bForzadoObligatorio = True
            If sParam.StartsWith("/c") Then bCerrarProcesos = True
            If sParam.StartsWith("/o") Then bOnix = True
        Next
    End Sub

    ''' <summary>
    ''' Must run after InicializaVariablesGenerales, which computes mySizFormIni. The window title
    ''' includes the program name only when /n was given.
    ''' </summary>
    Private Sub InicializaGraficos()
        Me.Size = mySizFormIni
        Me.CenterToScreen()
        ControlUX.CargaIconos(Me)
        uxPanelProgreso.BringToFront()

        myToolTip.BackColor = System.Drawing.Color.LightBlue
        myToolTip.ToolTipIcon = ToolTipIcon.Info

        If Not String.Equals(sNombreProgramaParametro, String.Empty) Then
            Me.Text = "Actualizador      Programa: " & sNombreProgramaParametro
        End If
    End Sub

    ''' <summary>
    ''' Sets GLOBAL_Ruta, which every configuration read and write uses, and creates the
    ''' configuration DataSet and worker threads without starting them. The parameter strings start
    ''' as String.Empty because later code tests them against String.Empty, for example to decide
    ''' between the web service and the database.
    ''' </summary>
    Private Sub InicializaVariablesGenerales()

        GLOBAL_Ruta = My.Application.Info.DirectoryPath
        mySplashForm = New SplashForm
        myThreadMuestraSplash = New Threads.ThreadBasico(AddressOf MuestraSplash)
        myThreadInicializaFormulario = New Threads.ThreadBasico(AddressOf InicializaFormulario)
        myToolTip = New ToolTip
        myDataSetConfigActualizacion = New DataSet
        ' Sizes the window so its client area matches the components panel.
        mySizFormIni = SizeFromClientSize(uxPanelComponentes.Size)
        sServidorParametro = String.Empty
        sBaseDatosParametro = String.Empty
        sProcesoLlamadorParametro = String.Empty
        sRutaProgramaLlamadorParametro = String.Empty
        sNombreProgramaParametro = String.Empty
        sRutaDescarga = String.Empty
        sCarpetaLocalPredeterminada = String.Empty
    End Sub

    Private Sub InicializaConexion()
        ' The detected network state later decides whether the main route is marked available. A
        ' missing network only produces a warning and does not stop the program.
        bAccesoInternet = My.Computer.Network.IsAvailable

        If Not bAccesoInternet Then
            MsgBox("No dispone de conexión a Internet, compruebe la conexión y vuelva a intentarlo.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atención")
        End If

        ' A SQL connection is configured only when /s was given, using the /b database name.
        If Not String.Equals(sServidorParametro, String.Empty) Then
            GLOBAL_Conexion = New Conexion.ConexionSQL
            GLOBAL_Conexion.Usuario = "<USUARIO_BD>"
            GLOBAL_Conexion.Contrasena = "<CONTRASENA_BD>"
            GLOBAL_Conexion.Configurar(sServidorParametro, sBaseDatosParametro)
        End If
    End Sub

    ''' <summary>
    ''' Reads the XML configuration and finds this application's default route. Files whose
    ''' RutaPredeterminadaDescarga table lacks IdAplicacion get the column, and their first row is
    ''' assigned to this application. When no row matches, a row with -1 is added for
    ''' EstableceValoresOpciones to fill in. The remote and beta options are then restored, and the
    ''' file is saved. Any failure is swallowed, and the remaining settings keep their current
    ''' values.
    ''' </summary>
    Private Sub InicializaVariablesActualizacion()
        Try
            'Ojo con la excepción
            myDataSetConfigActualizacion.ReadXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)

            Dim myDataTable As DataTable, myDataRowRutaPredeterminada As DataRow
            myDataTable = myDataSetConfigActualizacion.Tables.Item("RutaPredeterminadaDescarga")
            If Not myDataTable.Columns.Contains("IdAplicacion") Then
                myDataTable.Columns.Add("IdAplicacion", System.Type.GetType("System.Int32"))
                ' Assumes the table already has at least one row, whose Valor becomes the default
                ' route.
                myDataTable.Rows(0).Item("IdAplicacion") = iIdAplicacionParametro
                iIdRutaPredeterminadaDescarga = CInt(myDataTable.Rows(0).Item("Valor"))
            Else
                iIdRutaPredeterminadaDescarga = -1
                Dim myDataRow As DataRow
                For Each myDataRow In myDataTable.Rows
                    If CInt(myDataRow.Item("IdAplicacion")) = iIdAplicacionParametro Then
                        iIdRutaPredeterminadaDescarga = CInt(myDataRow.Item("Valor"))
                        Exit For
                    End If
                Next

                If iIdRutaPredeterminadaDescarga = -1 Then
                    myDataRowRutaPredeterminada = myDataTable.NewRow
                    myDataRowRutaPredeterminada.Item("Valor") = -1
                    myDataRowRutaPredeterminada.Item("IdAplicacion") = iIdAplicacionParametro
                    myDataTable.Rows.Add(myDataRowRutaPredeterminada)
                End If
            End If

            If CInt(myDataSetConfigActualizacion.Tables.Item("ServidorAccesoRemoto").Rows.Item(0).Item("Valor")) = 1 Then
                bRemoto = True
                uxCheckBoxRemoto.Checked = True
            End If

            ' Checking the beta box raises its CheckedChanged handler, which saves the file.
            ' Clearing bMostrarMensajeReinicio around it suppresses the restart message during
            ' loading.
            bMostrarMensajeReinicio = False
            CompruebaTablaVerVersionesBeta()
            If CInt(myDataSetConfigActualizacion.Tables.Item("VerVersionesBeta").Rows.Item(0).Item("Valor")) = 1 Then
                bVerVersionesBeta = True
                uxCheckBoxVerVersionesBeta.Checked = True
            End If
            bMostrarMensajeReinicio = True

            ' Saves any column, row or table added above so the next start reads the current
            ' format.
            myDataSetConfigActualizacion.WriteXml(GLOBAL_Ruta & "\" & sXMLConfiguracion)
        Catch
        End Try
    End Sub

End Class
