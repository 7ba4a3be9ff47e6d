Imports Recursos.Comun
Imports Recursos.Comun.Actualizacion
Imports Recursos.Comun.ControlUX
Imports System.Diagnostics
Imports System.Net.Sockets
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.XML
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO
''' <summary>
''' Formulario con los módulos actualizables y actualización de los mismos.
''' </summary>
Partial Public Class ActualizacionForm
    Inherits Recursos.Comun.ControlUX.GalvaraForm

#Region "Declaraciones"

#End Region
#Region "Funciones anteriores"
    ''' <summary>
    ''' Función que cierra los procesos que hubiese que cerrar y devuelve si se han cerrado (cierto) o no (falso) o si se continua con la actualización (cierto).
    ''' </summary>
    ''' <returns>Falso si no se puede cerrar alguno de los procesos necesarios para continuar la actualización, cierto en caso contrario.</returns>
    Public Function CerrarProcesos() As Boolean
        ' Only processes on this machine with the caller's name are examined. The result starts
        ' True and can only turn False, so one process that cannot be closed blocks the update
        ' even when others were already killed.
        Dim Procesos As Process() = System.Diagnostics.Process.GetProcessesByName(sProcesoLlamadorParametro, System.Environment.MachineName)
        Dim bPuedeCerrar As Boolean = True
        ' bCerrados records that the user already agreed, so the question is asked at most once
        ' per call. With two instances of the current user and a Yes answer, the first asks and is
        ' killed, the second is killed silently, and the result is True. With No, the first is
        ' skipped and the second falls to the branch that only marks the result False.
        Dim bCerrados As Boolean = False
        For Each myProceso As Process In Procesos
            If myProceso.ProcessName = sProcesoLlamadorParametro Then
                Try
                    ' A process for which WindowsAPI.IsCurrentUserProcessWMI returns False is
                    ' never killed; it shows a message and blocks the update.
                    If WindowsAPI.IsCurrentUserProcessWMI(myProceso) Then
                        If bPuedeCerrar Then
                            ' In forced mode no question is asked, and every matching process that
                            ' passes the check above is killed.
                            If Not bForzadoObligatorio Then
                                If Not bCerrados Then
                                    Select Case MsgBox("El programa está abierto. Es necesario cerrarlo para continuar. ¿Desea cerrarlo?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Cerrar programa.")

                                        Case MsgBoxResult.Yes

                                        Case Else
                                            bPuedeCerrar = False
                                            ' Continue For skips the Kill. Since bPuedeCerrar is
                                            ' now False, every later match goes straight to the
                                            ' Else branch and is left running.
                                            Continue For
                                    End Select
                                End If
                            End If
                            bCerrados = True
                            myProceso.Kill()
                        Else
                            bPuedeCerrar = False
                        End If
                    Else
                        MsgBox("Hay otros usuarios con el programa abierto. No se puede continuar con la actualización.", MsgBoxStyle.Information, "No se puede continuar.")
                        bPuedeCerrar = False
                    End If
                Catch
                    ' When the check or Kill throws, the update is blocked only if the process is
                    ' still running; one that exited in the meantime counts as closed.
                    If Not myProceso.HasExited Then bPuedeCerrar = False
                End Try
            End If
        Next
        CerrarProcesos = bPuedeCerrar
    End Function
    ''' <summary>
    ''' Builds a fresh ActualizadorAsync for one module and starts it. Progress then arrives through
    ''' the myActualizador handlers below, which read myModuloActual for the name and version they
    ''' log. Assigning the field moves those Handles bindings to the new instance.
    ''' </summary>
    Private Sub Actualiza(ByRef myModulo As Modulo)
        myModuloActual = myModulo 'Guarda en una variable global qué módulo está desactualizado.
        myActualizador = New ActualizadorAsync
        Dim sRutaDescarga As String
        ' RutaInstalacion is resolved in three ways. A leading '#' is replaced by the caller's
        ' folder with a trailing backslash, so '#Datos' with caller 'C:\App' becomes
        ' 'C:\App\Datos'. A leading '$' is dropped and the rest is appended to the folder returned
        ' by WindowsAPI.CogerRutaArchivosPrograma. Anything else is used unchanged. Replace acts
        ' on every '#' in the value, not only the first.
        If CStr(myModulo.DataRow.Item("RutaInstalacion")).StartsWith("#") Then
            Dim sRutaCadena As String = sRutaProgramaLlamadorParametro
            If Not sRutaCadena.EndsWith("\") Then
                sRutaCadena += "\"
            End If
            sRutaDescarga = (CStr(myModulo.DataRow.Item("RutaInstalacion"))).Replace("#", sRutaCadena)
        Else
            sRutaDescarga = CStr(myModulo.DataRow.Item("RutaInstalacion"))
            If sRutaDescarga.StartsWith("$") Then
                sRutaDescarga = Strings.Right(sRutaDescarga, sRutaDescarga.Length - 1)
                sRutaDescarga = WindowsAPI.CogerRutaArchivosPrograma() & "\" & sRutaDescarga
            End If
        End If
        Try
            ' A folder that cannot be created is ignored here, so the updater may receive a path
            ' that does not exist.
            If Not My.Computer.FileSystem.DirectoryExists(sRutaDescarga) Then
                My.Computer.FileSystem.CreateDirectory(sRutaDescarga)
            End If
        Catch
        End Try
        ' The default local folder is taken once, from the first route row whose Tipo is
        ' TipoDescarga.Actualizacion, and later calls reuse it. If no row matches, it stays empty
        ' and iTipoDescarga keeps whatever value it had.
        If sCarpetaLocalPredeterminada = String.Empty Then
            For Each myDataRow As DataRow In myDataTableRutasDescarga.Rows
                If CInt(myDataRow.Item("Tipo")) = Recursos.Comun.Actualizacion.ActualizadorAsync.TipoDescarga.Actualizacion Then
                    sCarpetaLocalPredeterminada = CStr(myDataRow.Item("Carpeta"))
                    iTipoDescarga = Recursos.Comun.Actualizacion.ActualizadorAsync.TipoDescarga.Actualizacion
                    Exit For
                End If
            Next
        End If

        ' ExtraerArchivo, TamañoDescarga and NombreProceso are left unset here, unlike in
        ' ActualizaSimplificada.
        myActualizador.DireccionHttp = sDireccionHttpPrincipal
        myActualizador.Archivo = myModuloActual.ModuloInfo.NombreRAR
        myActualizador.CarpetaLocal = sCarpetaLocalPredeterminada
        myActualizador.Contrasena = sContrasenaPrincipal
        myActualizador.CopiaACarpetasLocales = True
        myActualizador.RutaDescarga = sRutaDescarga
        myActualizador.Servidor = sServidorPrincipal
        myActualizador.Tipo = iTipoDescarga
        myActualizador.Usuario = sUsuarioPrincipal
        myActualizador.EliminarArchivoDespuesEjecutar = True

        ' The local-copy list holds only the default folder.
        Dim sCarpetasLocales(0) As String
        sCarpetasLocales(0) = sCarpetaLocalPredeterminada
        myActualizador.CarpetasLocales = sCarpetasLocales
        myActualizador.Actualiza()

    End Sub

    Private Sub ActualizacionTerminada()
        ' Puts the progress panel into its finished state. The result is shown as cancelled when
        ' the user cancelled, the updater reports cancellation, or the updater holds an exception;
        ' otherwise it is shown as finished.
        uxButtonVolver.Visible = True
        ' uxButtonCancelar_Click dispatches on this caption, so changing the text turns the button
        ' from cancel into exit.
        uxButtonCancelar.Text = sCadenaSalir
        uxButtonCancelar.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Salir16"), Image)
        ' The bar is set to 100 whatever the outcome.
        uxProgressBar.Value = 100
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        If bCancelado OrElse myActualizador.FueCancelado OrElse myActualizador.Excepcion IsNot Nothing Then
            uxLabelFinalizado.ForeColor = Color.Firebrick
            uxLabelFinalizado.Text = "La actualización fue cancelada."
            uxPictureBoxFinalizado.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Stop16"), Image)
        Else
            uxLabelFinalizado.ForeColor = Color.ForestGreen
            uxLabelFinalizado.Text = "La actualización ha terminado."
            uxPictureBoxFinalizado.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CheckSi16"), Image)
        End If
        uxLabelFinalizado.Visible = True
        uxPictureBoxFinalizado.Visible = True
        ' Cleared so the next run starts without a leftover cancellation.
        bCancelado = False
    End Sub

    ''' <summary>
    ''' Cancela la descarga actual o cerra el formulario si ya se ha terminado de descargar y actualizar todo.
    ''' </summary>
    Private Sub uxButtonCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonCancelar.Click
        ' The action depends on the caption alone. sCadenaSalir relaunches the caller's executable
        ' from sRutaProgramaLlamadorParametro and ends the process. sCadenaCancelar requests
        ' cancellation. Any other caption does nothing.
        Select Case uxButtonCancelar.Text
            Case sCadenaSalir
                ' A caller that fails to start is ignored, so the exit still happens.
                Try
                    Dim myProcess As New Process
                    myProcess.StartInfo.FileName = sRutaProgramaLlamadorParametro & "\" & sProcesoLlamadorParametro & ".exe"
                    myProcess.Start()
                Catch
                End Try
                End
            Case sCadenaCancelar
                ' bCancelado is set before Cancela so ActualizacionTerminada reports a
                ' cancellation even if the updater itself does not set FueCancelado.
                bCancelado = True
                myActualizador.Cancela()
        End Select
    End Sub

    ''' <summary>
    ''' Vuelve al estado inicial del formulario y cancela la actualización activa si la hubiese.
    ''' </summary>
    ''' <param name="sender">Objeto que ha provocado el evento.</param>
    ''' <param name="e">Argumentos del evento.</param>
    Private Sub uxButtonVolver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonVolver.Click
        ' Returns the form to the module list. ActualizaModulos runs under the wait cursor and the
        ' finished indicators and texts are cleared. Setting myActualizador to Nothing detaches
        ' its event handlers before the view switches back.
        Me.Cursor = Cursors.WaitCursor
        ActualizaModulos()
        uxLabelFinalizado.Visible = False
        uxPictureBoxFinalizado.Visible = False
        uxLabelPorcentaje.Text = "0 %"
        uxTextBoxEstado.Text = String.Empty
        myActualizador = Nothing
        Me.Cursor = Cursors.Default
        CambiaVista(Vista.Componentes)
    End Sub

    Private Sub myActualizador_Error(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.Error
        ' Reads the name and version from myModuloActual, so the module set by Actualiza must
        ' still be the current one when this event fires.
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - No se ha podido instalar la actualización de " & CStr(myModuloActual.DataRow.Item("Nombre")) & " versión " & CStr(myModuloActual.DataRow.Item("Version")) & " ." & vbCrLf)
        MsgBox("No se ha encontrado el archivo " & myActualizador.Archivo & ", por favor póngase en contacto con su administrador.", MsgBoxStyle.Exclamation, "Atención")
    End Sub

    Private Sub myActualizador_InicioDescarga(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.InicioDescarga
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Descargando " & CStr(myModuloActual.DataRow.Item("Nombre")) & " versión " & CStr(myModuloActual.DataRow.Item("Version")) & " ..." & vbCrLf)

    End Sub

    Private Sub myActualizador_ProgresoRealizado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.ProgresoRealizado
        Try
            ' MB figures are byte counts divided by iConvByteMega, shown with two decimals.
            uxLabelBytes.Text = "Completados " & Format(myActualizador.BytesRecibidos / iConvByteMega, "N2") & " de " & Format(myModuloActual.ModuloInfo.TamañoDescarga / iConvByteMega, "N2") & " MB"
            ' The percentage is bytes received over the module's download size, times 100; for
            ' example, 2,621,440 of 10,485,760 bytes gives 25. A size of zero or -1, or more bytes
            ' than the size, gives a value that CInt cannot convert or that falls outside the
            ' bar's range. The Catch then shows the total as unknown with the bar at 0.
            uxProgressBar.Value = CInt((myActualizador.BytesRecibidos / myModuloActual.ModuloInfo.TamañoDescarga * 100))
            uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        Catch
            uxLabelBytes.Text = "Completados " & Format(myActualizador.BytesRecibidos / iConvByteMega, "N2") & " de (desconocido)"
            uxProgressBar.Value = 0
            uxLabelPorcentaje.Text = "0 %"
        End Try
    End Sub

    Private Sub myActualizador_InicioInstalacion(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.InicioInstalacion
        ' Installation gives no measured progress, so the bar steps through fixed values from 0 to
        ' 65 and FinInstalacion carries it on to 100. Update forces the percentage label to
        ' repaint at each step, because this handler does not return to the message loop in
        ' between.
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Instalando " & CStr(myModuloActual.DataRow.Item("Nombre")) & " versión " & CStr(myModuloActual.DataRow.Item("Version")) & " ..." & vbCrLf)
        uxProgressBar.Value = 0
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()
        uxProgressBar.Value = 15
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()

        uxProgressBar.Value = 30
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()

        uxProgressBar.Value = 45
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()

        uxProgressBar.Value = 60
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()

        uxProgressBar.Value = 65
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()
    End Sub

    Private Sub myActualizador_FinInstalacion(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.FinInstalacion
        uxProgressBar.Value = 70
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()
        uxProgressBar.Value = 85
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()
        uxProgressBar.Value = 100
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        uxLabelPorcentaje.Update()
    End Sub

    Private Sub myActualizador_Finalizado(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.Finalizado
        ' Logs success for the module held in myModuloActual.
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Se ha instalado la actualización de " & CStr(myModuloActual.DataRow.Item("Nombre")) & " versión " & CStr(myModuloActual.DataRow.Item("Version")) & " ." & vbCrLf)
        uxProgressBar.Value = 100
        uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
        ' During a self-update, the downloaded file is started minimised and this process ends at
        ' once. The file is named by Archivo and sits in the form-level sRutaDescarga that
        ' ActualizaActualizador gave the updater. The quotes keep a path with spaces intact.
        If bActualizandoActualizador Then
            Shell(ControlChars.Quote & sRutaDescarga & "\" & myActualizador.Archivo & ControlChars.Quote, AppWinStyle.MinimizedFocus)
            End
        End If
    End Sub

    Private Sub myActualizador_RealizandoCopiasLocales(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.RealizandoCopiasLocales
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Realizando copias locales ..." & vbCrLf)
    End Sub

    Private Sub myActualizador_InicioCancelacion(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.InicioCancelacion
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Cancelando la actualización ..." & vbCrLf)
    End Sub

    Private Sub myActualizador_FinCancelacion(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizador.FinCancelacion
        uxTextBoxEstado.AppendText(Date.Now.ToLongTimeString & " - Se ha cancelado la actualización." & vbCrLf)
        ' The panel is reset for another attempt only when cancellation finished without an
        ' exception; otherwise the bar, byte label and buttons stay as they are.
        If myActualizador.Excepcion Is Nothing Then
            uxProgressBar.Value = 0
            uxLabelPorcentaje.Text = uxProgressBar.Value & " %"
            uxLabelBytes.Text = String.Empty
            uxButtonVolver.Visible = True
            uxButtonCancelar.Enabled = True
        End If
    End Sub

    Private Sub uxbtnActualizar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxbtnActualizar.Click
        Dim l_ThreadLock As New Object
        ' Runs the simplified update of all pending modules in order, on the UI thread. Counters
        ' and status controls are reset on every click.
        iActualizaciones = 0
        Dim iActualizacion As Integer = 0
        sNumeroActualizacion = ""
        lBytesDescargados = 0
        bError = False
        lTamañoDescargaTotal = 0
        uxlblEstadoSimplificado.Visible = True
        uxLabelBytesSimplificado.Visible = True
        uxPictureBoxFinalizadoSimplificado.Visible = False
        ' Restores the icon position that myActualizadorSimplificado_Error moves to 300.
        uxPictureBoxFinalizadoSimplificado.Left = 317
        uxLabelFinalizadoSimplificado.Visible = False
        ' Before the initial load finishes, the click is only remembered in bActualizar.
        ' myThreadInicializaFormulario_FinTarea later sets bCargado and calls this handler again.
        If Not bCargado Then
            uxlblEstadoSimplificado.Text = "Descargando datos."
            bActualizar = True
            Exit Sub
        End If
        SyncLock l_ThreadLock
            Try

                bCancelado = False
                Dim bHayActualizables As Boolean
                ' First pass: a module counts when it is Actualizable or Dudoso, or when it is the
                ' main module, whatever its state. Two such modules of 3 MB and 5 MB give
                ' iActualizaciones 2 and a total of 8 MB, in bytes.
                For Each myModulo As Modulo In myListModulos
                    If myModulo.ModuloInfo.NecesitaActualizar = Recursos.Comun.Actualizacion.NecesitaActualizar.Actualizable Or myModulo.ModuloInfo.NecesitaActualizar = Recursos.Comun.Actualizacion.NecesitaActualizar.Dudoso Or myModulo.ModuloInfo.EsPrincipal Then
                        bHayActualizables = True
                        lTamañoDescargaTotal = lTamañoDescargaTotal + myModulo.ModuloInfo.TamañoDescarga
                        iActualizaciones += 1
                    End If
                Next
                ' With nothing to update, the handler leaves without calling the finishing
                ' routine, so the status labels made visible above stay as they are.
                If Not bHayActualizables Then
                    MsgBox("No hay actualizaciones obligatorias u opcionales.", MsgBoxStyle.Information, "Atención")
                    Exit Sub
                End If
                ' Processes must be closed before any download; if CerrarProcesos fails, the run
                ' is reported as cancelled.
                If CerrarProcesos() Then
                    For Each myModulo As Modulo In myListModulos
                        ' bError is set by myActualizadorSimplificado_Error, which has already
                        ' updated the screen, so the loop stops without the finishing routine.
                        If bError Then
                            Exit Sub
                        End If
                        ' Cancellation is checked before each module, once an updater instance
                        ' exists.
                        If myActualizadorSimplificado IsNot Nothing Then
                            If bCancelado OrElse myActualizadorSimplificado.FueCancelado Then
                                ActualizacionSimplificadaTerminada()
                                Exit Sub
                            End If
                        End If
                        ' DoEvents lets clicks and updater events be handled while this loop holds
                        ' the UI thread.
                        Application.DoEvents()
                        If myModulo.ModuloInfo.NecesitaActualizar = Recursos.Comun.Actualizacion.NecesitaActualizar.Actualizable Or myModulo.ModuloInfo.NecesitaActualizar = Recursos.Comun.Actualizacion.NecesitaActualizar.Dudoso Or myModulo.ModuloInfo.EsPrincipal Then
                            iActualizacion += 1
                            ' The suffix feeds the download status text: the second of three
                            ' modules gives ' 2 de 3.', and a single module gives '.'.
                            If iActualizaciones > 1 Then
                                sNumeroActualizacion = " " & iActualizacion.ToString & " de " & iActualizaciones.ToString & "."
                            Else
                                sNumeroActualizacion = "."
                            End If
                            ActualizaSimplificada(myModulo)
                            ' Modules are updated one at a time. This waits, pumping messages,
                            ' until the current updater reports EstaFinalizado.
                            While Not myActualizadorSimplificado.EstaFinalizado
                                Application.DoEvents()
                            End While
                        End If
                    Next
                Else
                    ' With bCancelado True, the OrElse in the finishing routine stops before
                    ' touching myActualizadorSimplificado, which may still be Nothing here and in
                    ' the Catch below.
                    bCancelado = True
                End If


                ActualizacionSimplificadaTerminada()


            Catch ex As Exception
                ' Any exception is logged and shown to the user as a cancelled update.
                Log(ex, Me)
                bCancelado = True
                ActualizacionSimplificadaTerminada()
            End Try
        End SyncLock
    End Sub

#End Region

    Private Sub myThreadInicializaFormulario_FinTarea(ByVal sender As Object, ByVal e As System.EventArgs) Handles myThreadInicializaFormulario.FinTarea
        ' Runs when the initialisation task ends. bCargado is set first so the direct call to
        ' uxbtnActualizar_Click passes its loaded check. Select Case True takes the first true
        ' case in order: a pending self-update wins over a requested or forced update, which wins
        ' over showing options. With none of them, the buttons are enabled for manual use.
        bCargado = True
        Select Case True
            Case bActualizarActualizador
                ActualizaActualizadorSimplificado()
            Case bActualizar OrElse bForzadoObligatorio
                uxbtnActualizar_Click(Nothing, Nothing)
            Case bMostrarOpciones
                uxbtnVerMasOpciones_Click(Nothing, Nothing)
            Case Else
                uxbtnActualizar.Enabled = True
                uxbtnVerMasOpciones.Enabled = True
                uxbtnSalir.Enabled = True
                uxlblEstadoSimplificado.Text = "Pulse actualizar para comenzar la actualización."
        End Select

    End Sub

#Region "Funciones simplificadas"

    Private Sub ActualizaSimplificada(ByRef myModulo As Modulo)
        ' Resolves paths and routes the same way as Actualiza. The updater here also extracts the
        ' archive and receives the expected size, and for the main module only it receives the
        ' caller's process name. The three buttons stay disabled until
        ' ActualizacionSimplificadaTerminada or the error handler enables them again.
        myModuloActual = myModulo 'Guarda en una variable global qué módulo está desactualizado.
        myActualizadorSimplificado = New ActualizadorAsync
        myActualizadorSimplificado.ExtraerArchivo = True
        Dim sRutaDescarga As String
        If CStr(myModulo.DataRow.Item("RutaInstalacion")).StartsWith("#") Then
            Dim sRutaCadena As String = sRutaProgramaLlamadorParametro
            If Not sRutaCadena.EndsWith("\") Then
                sRutaCadena += "\"
            End If
            sRutaDescarga = (CStr(myModulo.DataRow.Item("RutaInstalacion"))).Replace("#", sRutaCadena)
        Else
            sRutaDescarga = CStr(myModulo.DataRow.Item("RutaInstalacion"))
            If sRutaDescarga.StartsWith("$") Then
                sRutaDescarga = Strings.Right(sRutaDescarga, sRutaDescarga.Length - 1)
                sRutaDescarga = WindowsAPI.CogerRutaArchivosPrograma() & "\" & sRutaDescarga
            End If
        End If
        Try
            If Not My.Computer.FileSystem.DirectoryExists(sRutaDescarga) Then
                My.Computer.FileSystem.CreateDirectory(sRutaDescarga)
            End If
        Catch
        End Try
        If sCarpetaLocalPredeterminada = String.Empty Then
            For Each myDataRow As DataRow In myDataTableRutasDescarga.Rows
                If CInt(myDataRow.Item("Tipo")) = Recursos.Comun.Actualizacion.ActualizadorAsync.TipoDescarga.Actualizacion Then
                    sCarpetaLocalPredeterminada = CStr(myDataRow.Item("Carpeta"))
                    iTipoDescarga = Recursos.Comun.Actualizacion.ActualizadorAsync.TipoDescarga.Actualizacion
                    Exit For
                End If
            Next
        End If

        myActualizadorSimplificado.DireccionHttp = sDireccionHttpPrincipal
        myActualizadorSimplificado.Archivo = myModuloActual.ModuloInfo.NombreRAR
        myActualizadorSimplificado.CarpetaLocal = sCarpetaLocalPredeterminada
        myActualizadorSimplificado.Contrasena = sContrasenaPrincipal
        myActualizadorSimplificado.CopiaACarpetasLocales = True
        myActualizadorSimplificado.RutaDescarga = sRutaDescarga
        myActualizadorSimplificado.Servidor = sServidorPrincipal
        myActualizadorSimplificado.Tipo = iTipoDescarga
        myActualizadorSimplificado.Usuario = sUsuarioPrincipal
        myActualizadorSimplificado.EliminarArchivoDespuesEjecutar = True
        myActualizadorSimplificado.TamañoDescarga = myModulo.ModuloInfo.TamañoDescarga
        ' Only the main module passes the caller's process name to the updater.
        If myModulo.ModuloInfo.EsPrincipal Then
            myActualizadorSimplificado.NombreProceso = sProcesoLlamadorParametro
        End If

        Dim sCarpetasLocales(0) As String
        sCarpetasLocales(0) = sCarpetaLocalPredeterminada
        uxLabelBytesSimplificado.Visible = True
        uxbtnActualizar.Enabled = False
        uxbtnVerMasOpciones.Enabled = False
        uxbtnSalir.Enabled = False
        myActualizadorSimplificado.CarpetasLocales = sCarpetasLocales
        myActualizadorSimplificado.Actualiza()

    End Sub

    Private Sub ActualizacionSimplificadaTerminada()
        ' bCancelado is tested first. When it is False, myActualizadorSimplificado must already
        ' exist, or reading FueCancelado fails.
        If bCancelado OrElse myActualizadorSimplificado.FueCancelado OrElse myActualizadorSimplificado.Excepcion IsNot Nothing Then
            uxLabelFinalizadoSimplificado.ForeColor = Color.Firebrick
            uxLabelFinalizadoSimplificado.Text = "La actualización fue cancelada."
            uxPictureBoxFinalizadoSimplificado.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Stop16"), Image)
            uxlblEstadoSimplificado.Text = "La actualización fue cancelada."
            uxProgressBarSimplificado.Value = 0
            uxLabelPorcentajeSimplificado.Text = uxProgressBarSimplificado.Value & " %"
        Else
            uxLabelFinalizadoSimplificado.ForeColor = Color.ForestGreen
            uxLabelFinalizadoSimplificado.Text = "La actualización ha terminado."
            uxPictureBoxFinalizadoSimplificado.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CheckSi16"), Image)
            uxlblEstadoSimplificado.Text = "El programa ya está actualizado."
            uxProgressBarSimplificado.Value = 100
            uxLabelPorcentajeSimplificado.Text = uxProgressBarSimplificado.Value & " %"
        End If

        ' In both outcomes, the status labels give way to the final message and icon, the buttons
        ' come back, and bCancelado is cleared for the next run.
        uxlblEstadoSimplificado.Visible = False
        uxLabelBytesSimplificado.Visible = False
        uxLabelFinalizadoSimplificado.Visible = True
        uxPictureBoxFinalizadoSimplificado.Visible = True
        uxbtnActualizar.Enabled = True
        uxbtnVerMasOpciones.Enabled = True
        uxbtnSalir.Enabled = True
        bCancelado = False

    End Sub

    Private Sub myActualizadorSimplificado_Error(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.Error
        ' Shows the updater's own ErrorTexto when it has one, otherwise a generic message. Setting
        ' bError makes uxbtnActualizar_Click stop before the next module.
        uxLabelBytesSimplificado.Visible = False
        ' Moves the icon to 300; the next click on update puts it back at 317.
        uxPictureBoxFinalizadoSimplificado.Left = 300
        uxlblEstadoSimplificado.Text = "No se ha podido instalar la actualización."
        uxLabelFinalizadoSimplificado.ForeColor = Color.Firebrick
        uxPictureBoxFinalizadoSimplificado.Image = CType(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Stop16"), Image)
        uxPictureBoxFinalizadoSimplificado.Visible = True
        uxLabelFinalizadoSimplificado.Text = "La actualización fue cancelada."
        If Len(myActualizadorSimplificado.ErrorTexto) > 0 Then
            MsgBox(myActualizadorSimplificado.ErrorTexto, MsgBoxStyle.Exclamation, "Atención")
        Else
            MsgBox("No se ha podido instalar la actualización, por favor póngase en contacto con su administrador.", MsgBoxStyle.Exclamation, "Atención")
        End If
        bError = True

        uxLabelPorcentajeSimplificado.Text = "0 %"
        uxLabelBytesSimplificado.Text = "Completados 0 MB de 0 MB"
        uxProgressBarSimplificado.Value = 0
        uxbtnActualizar.Enabled = True
        uxbtnVerMasOpciones.Enabled = True
        uxbtnSalir.Enabled = True
        ' A forced run that fails drops out of forced mode and shows the simple view, so a later
        ' attempt asks before closing processes.
        If bForzadoObligatorio Then
            bForzadoObligatorio = False
            CambiaVista(Vista.ActualizacionSencilla)
        End If
    End Sub

#End Region

    Private Sub myActualizadorSimplificado_InicioDescarga(ByVal sender As Object, ByVal e As System.EventArgs) Handles myActualizadorSimplificado.InicioDescarga
        ' sNumeroActualizacion was set by uxbtnActualizar_Click just before this module started.
        uxlblEstadoSimplificado.Text = "Descargando actualización" & sNumeroActualizacion
    End Sub
End Class
