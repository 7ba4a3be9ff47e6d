' Lists the modules of an application held on a server, compares each one with the copy installed
' on disk, and lets the user update all pending modules or only the ones selected in the grid.
' When the form loads, bOnix chooses between two paths. One shows the simple view and starts
' myThreadInicializaFormulario. The other shows a splash, checks the updater's own version and
' builds the module list; Shown then runs either ActualizaActualizador or EjecutaTareaPosterior.
' ActualizaModulos fills myDataTableModulos and myListModulos, pairing each DataRow with a
' ModuloInfo and its NecesitaActualizar state. The update buttons, the grid colouring and the
' change log all read that shared list, so it must be built before any of them runs.
Imports System.IO
Imports Recursos.Comun.Actualizacion
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Threads

Partial Public Class ActualizacionForm
    Inherits GalvaraForm

#Region "Declaraciones de variables y constantes"

#End Region

#Region "Eventos"

    #Region "Formulario"

        '----------------------------------------------------------------------------------------
        ' Fecha     : 27/03/2006 12:53
        ' Propósito : Carga el formulario mientras aparece el splash.
        '----------------------------------------------------------------------------------------
        <System.STAThreadAttribute(), System.LoaderOptimization(LoaderOptimization.SingleDomain)> _
        Private Sub ActualizacionForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            ' Any exception during loading closes the splash, is logged, and then ends the whole
            ' process through End.
            Try
                ' Priority is raised only for the load and is set back to Normal at the end of
                ' ActualizacionForm_Shown.
                Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.High
                Cursor = Cursors.AppStarting
                ' Layout stays suspended until one of the two ResumeLayout calls below; the catch
                ' path does not resume because it ends the process.
                SuspendLayout()

                InicializaVariablesGenerales()

                If Not CogeParametrosPrograma() Then CompruebaParametros()

                InicializaGraficos()

                ' In bOnix mode the buttons stay disabled and no module list is built here;
                ' ActualizacionForm_Shown only restores the priority in this mode.
                If bOnix Then
                    Text = "Actualizador " & sNombreProgramaParametro
                    uxbtnActualizar.Enabled = False
                    uxbtnVerMasOpciones.Enabled = False
                    uxbtnSalir.Enabled = False
                    uxlblEstadoSimplificado.Text = "Descargando configuración."
                    myThreadInicializaFormulario.Ejecuta()
                    CambiaVista(Vista.ActualizacionSencilla)
                Else
                    ' The splash runs while the steps below initialise; TerminaSplash closes it on
                    ' every exit from this method, including the catch.
                    myThreadMuestraSplash.Ejecuta()
                    InicializaVariablesActualizacion()
                    CompruebaModoApertura()
                    InicializaConexion()
                    InicializaOpciones()

                    ' When CompruebaVersion returns True, the module listing is skipped and
                    ' bActualizandoActualizador makes ActualizacionForm_Shown call
                    ' ActualizaActualizador instead of EjecutaTareaPosterior.
                    If CompruebaVersion() Then
                        TerminaSplash()
                        bActualizandoActualizador = True
                        CambiaVista(Vista.Progreso)

                        ResumeLayout()
                        Cursor = Cursors.Default

                        Exit Sub
                    End If
                    ' Nos conectamos al servidor y obtenemos el listado de módulos que contiene. Lo guardamos en un Datatable
                    ActualizaModulos()

                    TerminaSplash()
                End If

                ResumeLayout()
                Cursor = Cursors.Default
            Catch ex As Exception
                TerminaSplash()

                Log(ex, Me)
                End
            End Try
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/04/2009 09:13
        ' Propósito : Muestra el formulario.
        '----------------------------------------------------------------------------------------
        Private Sub ActualizacionForm_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' Shown fires after Load has finished, so bActualizandoActualizador already holds the
            ' result of CompruebaVersion here.
            If Not bOnix Then
                If bActualizandoActualizador Then
                    ActualizaActualizador()
                Else
                    EjecutaTareaPosterior()
                End If
            End If

            Process.GetCurrentProcess().PriorityClass = ProcessPriorityClass.Normal
        End Sub

    #End Region

    #Region "Actualizar Botones"

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:04
        ' Propósito : Actualiza todos los módulos a la última versión disponible, si existe alguna
        '             actualización.
        '----------------------------------------------------------------------------------------
        Private Sub uxButtonActualizarAmbos_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxButtonActualizarAmbos.Click
            SyncLock New Object
                Try
                    ' The first pass only decides whether any module is pending; the flag starts
                    ' False, so if every module has no update, a message is shown and nothing else
                    ' changes.
                    Dim bHayActualizaciones As Boolean

                    For Each itemModulo As Modulo In myListModulos
                        If itemModulo.ModuloInfo.NecesitaActualizar = NecesitaActualizar.Obligatoria _
                            Or itemModulo.ModuloInfo.NecesitaActualizar = NecesitaActualizar.Opcional Then bHayActualizaciones = True
                    Next

                    If Not bHayActualizaciones Then
                        MsgBox("No hay actualizaciones obligatorias u opcionales.", MsgBoxStyle.Information, "Atención")
                        Exit Sub
                    End If

                    CompruebaProcesoRemoto()

                    CambiaVista(Vista.Progreso)
                    uxTextBoxEstado.AppendText("Actualización iniciada el " & DateTime.Today & vbNewLine & vbNewLine)

                    ' The second pass updates the pending modules one at a time, in list order.
                    For Each itemModulo As Modulo In myListModulos
                        ' Cancellation is checked only before each module starts, and is skipped
                        ' while myActualizador is Nothing, for example after
                        ' uxbtnVerMasOpciones_Click has cleared it.
                        If myActualizador IsNot Nothing Then
                            If bCancelado OrElse myActualizador.FueCancelado Then
                                ActualizacionTerminada()
                                Exit Sub
                            End If
                        End If

                        ' Pumping messages here lets clicks such as a cancel request be handled
                        ' between modules.
                        Application.DoEvents()

                        If itemModulo.ModuloInfo.NecesitaActualizar = NecesitaActualizar.Obligatoria _
                            Or itemModulo.ModuloInfo.NecesitaActualizar = NecesitaActualizar.Opcional Then
                            Actualiza(itemModulo)

                            ' Relies on Actualiza leaving myActualizador pointing at the work for
                            ' this module; the loop keeps the UI alive until that work reports
                            ' EstaFinalizado, so the next module never starts early.
                            While Not myActualizador.EstaFinalizado
                                Application.DoEvents()
                            End While
                        End If

                    Next

                    ' ActualizacionTerminada closes both a full run and a cancelled one.
                    ActualizacionTerminada()
                Catch ex As Exception
                    Log(ex, Me)
                    ' On error, the log entry is written and the user is returned to the module
                    ' list.
                    CambiaVista(Vista.Componentes)
                End Try
            End SyncLock
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:04
        ' Propósito : Actualiza los módulos seleccionados a la última versión, si existe alguna
        '             actualización.
        '----------------------------------------------------------------------------------------
        Private Sub uxButtonActualizarSeleccionado_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxButtonActualizarSeleccionado.Click
            SyncLock New Object
                Try
                    CompruebaProcesoRemoto()

                    ' Each selected row is matched to its module by object identity (Is). This
                    ' only works while the grid shows the same DataRow objects that
                    ' ActualizaModulos stored in myListModulos.
                    Dim listFilas As List(Of DataRow) = CogeListaRegistrosSeleccionados(uxDataGridView)

                    CambiaVista(Vista.Progreso)
                    uxTextBoxEstado.AppendText("Actualización iniciada el " & DateTime.Today & vbNewLine & vbNewLine)

                    ' With nothing selected, the loop does no work and the progress view goes
                    ' straight to ActualizacionTerminada.
                    For Each filaDatos As DataRow In listFilas
                        If myActualizador IsNot Nothing Then
                            If bCancelado OrElse myActualizador.FueCancelado Then
                                ActualizacionTerminada()
                                Exit Sub
                            End If
                        End If

                        Application.DoEvents()

                        ' Unlike the update-all path, a selected module is passed to Actualiza
                        ' whatever its NecesitaActualizar state.
                        For Each itemModulo As Modulo In myListModulos
                            If filaDatos Is itemModulo.DataRow Then
                                Actualiza(itemModulo)

                                While Not myActualizador.EstaFinalizado
                                    Application.DoEvents()
                                End While
                            End If
                        Next

                    Next

                    ActualizacionTerminada()
                Catch ex As Exception
                    Log(ex, Me)
                    CambiaVista(Vista.Componentes)
                End Try
            End SyncLock
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 19/12/2007 15:17
        ' Propósito : Oculta la información del módulo a actualizar.
        '----------------------------------------------------------------------------------------
        Private Sub uxDataGridView_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles uxDataGridView.MouseLeave
            ' Hides the tooltip that MuestraInformacion shows while the pointer is over the grid.
            myToolTip.Hide(Me)
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 19/12/2007 15:17
        ' Propósito : Muestra la información del módulo a actualizar.
        '----------------------------------------------------------------------------------------
        Private Sub uxDataGridView_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles uxDataGridView.MouseHover
            MuestraInformacion()
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 19/12/2007 15:17
        ' Propósito : Actualiza la información del nuevo módulo a actualizar.
        '----------------------------------------------------------------------------------------
        Private Sub uxDataGridView_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles uxDataGridView.SelectionChanged
            ' Hovering and changing the selection both refresh the module information through
            ' MuestraInformacion.
            MuestraInformacion()
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 13/02/2007 10:15
        ' Propósito : Muestra la página de opciones.
        '----------------------------------------------------------------------------------------
        Private Sub uxButtonOpciones_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxButtonOpciones.Click
            Cursor = Cursors.WaitCursor
            ' The wait cursor covers the full options load; the view changes only after the cursor
            ' is restored.
            InicializaOpcionesCompleto()
            Cursor = Cursors.Default

            CambiaVista(Vista.Opciones)
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 29/01/2008 16:21
        ' Propósito : Ordena el data grid view.
        '----------------------------------------------------------------------------------------
        Private Sub uxDataGridView_Sorted(ByVal sender As Object, ByVal e As EventArgs) Handles uxDataGridView.Sorted
            ' Colours are set on each DataGridViewRow from its own cells, so they are recomputed
            ' after every sort.
            PintarDataGridView()
        End Sub

    #End Region

#End Region

#Region "Métodos"

    #Region "Privados"

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:01
        ' Propósito : Lista los módulos que haya en el servidor.
        '----------------------------------------------------------------------------------------
        Private Sub ActualizaModulos()
            ' ------------------------------------------------------------------------------------------------------------
            ' Listamos con la información de todos los módulos
            ' ------------------------------------------------------------------------------------------------------------
            myListModulos = New List(Of Modulo)

            ' ------------------------------------------------------------------------------------------------------------
            ' Guardamos en un DataTable el listado de módulos que contiene el servidor
            ' ------------------------------------------------------------------------------------------------------------
            If String.Equals(sServidorParametro, String.Empty) Then
                ' The web service is the source when no server parameter is given; its XML answer
                ' is read into a DataSet, and bVerVersionesBeta chooses whether beta versions are
                ' included.
                Dim myDataSetListado As New DataSet
                Dim myStringReader As StringReader
                myServicio.Proxy = Nothing

                If bVerVersionesBeta Then
                    myStringReader = New StringReader(myServicio.CogeModulosPorIdAplicacionConVersionesBeta(iIdAplicacionParametro))
                Else
                    myStringReader = New StringReader(myServicio.CogeModulosPorIdAplicacion(iIdAplicacionParametro))
                End If
                myDataSetListado.ReadXml(myStringReader)

                ' The table name must match the one in the returned XML, because every later step
                ' works on this table.
                myDataTableModulos = myDataSetListado.Tables("ModulosPorIdAplicacion")
            Else
                ' With a server parameter, the module list comes from the database through
                ' CargaModulos instead.
                myDataTableModulos = RecursosAc.ComunAC.Datos.CargaModulos()
            End If
            ' Holds each module's download size. DataColumnCollection.Add throws if a column of
            ' this name already exists, so the loaded table must not already have it.
            myDataTableModulos.Columns.Add("TamanoDescarga")

            Dim moduloNuevo As Modulo
            For Each myRowModulo As DataRow In myDataTableModulos.Rows
                ' The first row marked Principal = 1 supplies the caller process name when none
                ' was given, by cutting the text after the last dot; for example "Gestion.exe"
                ' gives "Gestion".
                If myDataTableModulos.Columns.Contains("Principal") AndAlso CInt(myRowModulo("Principal")) = 1 AndAlso sProcesoLlamadorParametro = String.Empty Then
                    Dim sArchivoPrincipal As String = CStr(myRowModulo("ArchivoMaestro"))
                    sProcesoLlamadorParametro = sArchivoPrincipal.Substring(0, sArchivoPrincipal.LastIndexOf("."c))
                End If

                Dim sRuta As String
                ' A '#' in the install path stands for the caller's folder, with a backslash added
                ' if missing. For example, "#Modulos" with folder "C:\App" becomes
                ' "C:\App\Modulos"; Replace changes every '#'.
                If CStr(myRowModulo("RutaInstalacion")).StartsWith("#") Then
                    Dim sCarpetaLlamador As String = sRutaProgramaLlamadorParametro
                    If Not sCarpetaLlamador.EndsWith("\") Then sCarpetaLlamador &= "\"
                    sRuta = CStr(myRowModulo("RutaInstalacion")).Replace("#", sCarpetaLlamador)
                Else
                    sRuta = CStr(myRowModulo("RutaInstalacion"))
                End If

                ' The master file's full path is the install folder plus ArchivoMaestro; the
                ' installed state and version information used below are taken from this
                ' ModuloInfo.
                Dim infoModulo As New ModuloInfo(sRuta & "\" & CStr(myRowModulo("ArchivoMaestro")))
                infoModulo.EsTipoListados = CBool(myRowModulo("TipoListados"))
                infoModulo.NombreRAR = CStr(myRowModulo("ArchivoRAR"))
                infoModulo.EsPrincipal = CBool(myRowModulo("Principal"))

                'Si el tipo de módulo es de tipo listados entonces obtenemos la versión del fuente con el que fue generado y lo cargamos en el ModuloInfo del Modulo.
                If infoModulo.EsTipoListados Then
                    ' For listing modules, the installed master file is an XML whose "Version"
                    ' table holds the version in its first row. It is read only when the module is
                    ' installed.
                    Dim myDataSetFuente As New DataSet

                    If infoModulo.EstaInstalado Then
                        myDataSetFuente.ReadXml(infoModulo.FileInfo.FullName)

                        infoModulo.VersionPrincipalListados = CInt(myDataSetFuente.Tables("Version").Rows(0)("Principal"))
                        infoModulo.VersionSecundariaListados = CInt(myDataSetFuente.Tables("Version").Rows(0)("Secundaria"))
                    End If
                End If

                If infoModulo.EstaInstalado Then
                    ' Módulo de tipo listados. Comprobamos las versiones con las del módulo de tipo listados.
                    If infoModulo.EsTipoListados Then
                        ' The installed version is stored as "major.minor" text, which
                        ' PintarDataGridView later splits on '.' to colour the row.
                        myRowModulo("VersionInstalada") = infoModulo.VersionPrincipalListados & "." & infoModulo.VersionSecundariaListados

                        ' The minor part is compared only when the installed major is the same. A
                        ' lower major is always mandatory, whatever the minor; a higher one needs nothing.
                        If infoModulo.VersionPrincipalListados < CInt(myRowModulo("VersionPrincipal")) Then
                            infoModulo.NecesitaActualizar = NecesitaActualizar.Obligatoria
                        ElseIf infoModulo.VersionPrincipalListados = CInt(myRowModulo("VersionPrincipal")) AndAlso infoModulo.VersionSecundariaListados < CInt(myRowModulo("VersionSecundaria")) Then
                            infoModulo.NecesitaActualizar = NecesitaActualizar.Opcional
                        End If
                        ' Módulo de tipo normal. Comprobamos las versiones con las de la dll.
                    Else
                        ' Normal modules use only the major and minor parts of the file version.
                        ' For example, installed 2.3 against server 2.5 is Opcional, 1.9 against
                        ' 2.0 is Obligatoria, and 3.0 against 2.5 sets nothing.
                        myRowModulo("VersionInstalada") = infoModulo.FileVersionInfo.FileMajorPart & "." & infoModulo.FileVersionInfo.FileMinorPart

                        If infoModulo.FileVersionInfo.FileMajorPart < CInt(myRowModulo("VersionPrincipal")) Then
                            infoModulo.NecesitaActualizar = NecesitaActualizar.Obligatoria
                        ElseIf infoModulo.FileVersionInfo.FileMajorPart = CInt(myRowModulo("VersionPrincipal")) AndAlso infoModulo.FileVersionInfo.FileMinorPart < CInt(myRowModulo("VersionSecundaria")) Then
                            infoModulo.NecesitaActualizar = NecesitaActualizar.Opcional
                        End If

                    End If
                Else
                    ' The not-installed marker is the text PintarDataGridView checks for; a
                    ' missing module is always mandatory.
                    myRowModulo("VersionInstalada") = sNoInstalado

                    infoModulo.NecesitaActualizar = NecesitaActualizar.Obligatoria
                End If

                Try
                    ' The download size is asked from the main FTP server for the module's RAR
                    ' file. On any failure the row gets -1 and the ModuloInfo size keeps its
                    ' previous value.
                    infoModulo.TamañoDescarga = CogeTamanoArchivo("ftp://" & sUsuarioPrincipal & ":" & sContrasenaPrincipal & "@" & sServidorPrincipal & "/" & infoModulo.NombreRAR)
                    myRowModulo("TamanoDescarga") = infoModulo.TamañoDescarga
                Catch
                    myRowModulo("TamanoDescarga") = -1
                End Try

                ' The update handlers find each module through this DataRow reference.
                moduloNuevo = New Modulo() With {.DataRow = myRowModulo, .ModuloInfo = infoModulo}
                myListModulos.Add(moduloNuevo)
            Next

            ' Must follow the loop, since it walks myListModulos; it also adds the CambiosVersion
            ' column before CargaGrid binds the table.
            CompruebaRegistroCambios()

            CargaGrid(myDataTableModulos, uxDataGridView)

            ' Colours are applied after binding because they are read from the grid's own cells.
            PintarDataGridView()
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:01
        ' Propósito : Comprueba los cambios de los módulos a actualizar.
        '----------------------------------------------------------------------------------------
        Private Sub CompruebaRegistroCambios()
            ' Adds the column that holds each module's change text; each failed lookup leaves it
            ' empty.
            myDataTableModulos.Columns.Add("CambiosVersion")

            ' Uses the same source switch as ActualizaModulos: the web service when no server
            ' parameter is given, otherwise a stored procedure.
            If String.Equals(sServidorParametro, String.Empty) Then
                myServicio.Proxy = Nothing

                For Each itemModulo As Modulo In myListModulos
                    Try
                        ' The installed major and minor version are sent with the request; a
                        ' module that is not installed is queried with 1.0 in their place.
                        If itemModulo.ModuloInfo.EstaInstalado Then
                            If Not itemModulo.ModuloInfo.EsTipoListados Then
                                itemModulo.DataRow("CambiosVersion") = myServicio.CogeCambiosVersion(CInt(itemModulo.DataRow("IdModulo")), itemModulo.ModuloInfo.FileVersionInfo.FileMajorPart, itemModulo.ModuloInfo.FileVersionInfo.FileMinorPart)
                            Else
                                itemModulo.DataRow("CambiosVersion") = myServicio.CogeCambiosVersion(CInt(itemModulo.DataRow("IdModulo")), itemModulo.ModuloInfo.VersionPrincipalListados, itemModulo.ModuloInfo.VersionSecundariaListados)
                            End If
                        Else
                            itemModulo.DataRow("CambiosVersion") = myServicio.CogeCambiosVersion(CInt(itemModulo.DataRow("IdModulo")), 1, 0)
                        End If
                    Catch
                        itemModulo.DataRow("CambiosVersion") = String.Empty
                    End Try
                Next
            Else
                Dim parametros As GestorParametros

                For Each itemModulo As Modulo In myListModulos
                    Try
                        ' A new parameter set is built for each module, so no values carry over
                        ' from the previous call.
                        parametros = New GestorParametros

                        parametros.Add("@IdModulo", itemModulo.DataRow("IdModulo"))

                        If itemModulo.ModuloInfo.EstaInstalado Then
                            If Not itemModulo.ModuloInfo.EsTipoListados Then
                                parametros.Add("@VersionPrincipal", itemModulo.ModuloInfo.FileVersionInfo.FileMajorPart)
                                parametros.Add("@VersionSecundaria", itemModulo.ModuloInfo.FileVersionInfo.FileMinorPart)
                            Else
                                parametros.Add("@VersionPrincipal", itemModulo.ModuloInfo.VersionPrincipalListados)
                                parametros.Add("@VersionSecundaria", itemModulo.ModuloInfo.VersionSecundariaListados)
                            End If
                        Else
                            parametros.Add("@VersionPrincipal", 1)
                            parametros.Add("@VersionSecundaria", 0)
                        End If

                        ' Output parameter of up to 5000 VarChar characters that receives the
                        ' change text after Execute.
                        parametros.Add("@TextoCambios", "", SqlDbType.VarChar, 5000, ParameterDirection.Output)

                        Execute("up_ac_RegistroCambios_Select_CambiosVersion", parametros)
                        itemModulo.DataRow("CambiosVersion") = parametros("@TextoCambios").Value
                    Catch
                        itemModulo.DataRow("CambiosVersion") = String.Empty
                    End Try
                Next
            End If
        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 15/10/2014 16:47
        ' Propósito : Coge el color y pinta el grid view a partir de las filas con los datos.
        '----------------------------------------------------------------------------------------
        Private Sub PintarDataGridView()
            ' Colours are worked out from the cell values, not from ModuloInfo, using the same
            ' rule as ActualizaModulos. A not-installed row gets the same colour as a mandatory
            ' update.
            For Each filaGrid As DataGridViewRow In uxDataGridView.Rows
                If CStr(filaGrid.Cells("uxColumnVersionInstalada").Value) = sNoInstalado Then
                    ' Color de no instalado
                    filaGrid.DefaultCellStyle.BackColor = Color.LightCoral
                Else
                    ' Splits the installed text, so "2.3" gives major 2 and minor 3.
                    Dim versionPrincipalInstalada As Integer = CInt(CStr(filaGrid.Cells("uxColumnVersionInstalada").Value).Split("."c).GetValue(0))
                    Dim versionSecundariaInstalada As Integer = CInt(CStr(filaGrid.Cells("uxColumnVersionInstalada").Value).Split("."c).GetValue(1))
                    Dim versionPrincipal As Integer = CInt(filaGrid.Cells("uxColumnVersionPrincipal").Value)
                    Dim versionSecundaria As Integer = CInt(filaGrid.Cells("uxColumnVersionSecundaria").Value)

                    ' With server version 2.5, an installed 1.9 is LightCoral, 2.3 is Khaki, and
                    ' 2.5 or 3.0 is LightGreen.
                    If versionPrincipalInstalada < versionPrincipal Then
                        ' Color de actualización obligatoria
                        filaGrid.DefaultCellStyle.BackColor = Color.LightCoral
                    ElseIf versionPrincipalInstalada = versionPrincipal And versionSecundariaInstalada < versionSecundaria Then
                        ' Color de actualización opcional
                        filaGrid.DefaultCellStyle.BackColor = Color.Khaki
                    Else
                        ' Color de ningún tipo de actualización
                        filaGrid.DefaultCellStyle.BackColor = Color.LightGreen
                    End If
                End If
            Next

        End Sub

        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:12
        ' Propósito : Cierra el programa.
        '----------------------------------------------------------------------------------------
        Private Sub uxButtonSalir_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxButtonSalir.Click
            Close()
        End Sub


        '----------------------------------------------------------------------------------------
        ' Fecha     : 09/02/2007 22:12
        ' Propósito : Muestra las opciones del actualizador.
        '----------------------------------------------------------------------------------------
        Private Sub uxbtnVerMasOpciones_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles uxbtnVerMasOpciones.Click
            Cursor = Cursors.WaitCursor
            ' Before loading has finished, the request is only recorded in bMostrarOpciones and
            ' the method returns.
            If Not bCargado Then
                bMostrarOpciones = True
                Exit Sub
            End If

            ' Rebuilds the module list and states from the source, clears the progress display,
            ' and drops myActualizador so the update handlers' cancellation checks start fresh.
            ActualizaModulos()
            uxLabelFinalizado.Visible = False
            uxPictureBoxFinalizado.Visible = False
            uxLabelPorcentaje.Text = "0 %"
            uxTextBoxEstado.Text = String.Empty
            myActualizador = Nothing

            Cursor = Cursors.Default
            CambiaVista(Vista.Componentes)
        End Sub

    #End Region

#End Region

End Class
