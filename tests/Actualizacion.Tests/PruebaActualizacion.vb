' Runs the update window against a running Servicio and checks what it installs. Each test builds
' a fresh caller folder with Programa.CreaLlamador, starts Programa with that folder, presses
' buttons and reads control texts, then compares file versions and status text with the expected
' result. Inicia and Termina bracket every run: one waits for the component grid to fill, the
' other for the finished label. CancelaYSale runs in a second process started by EnOtroProceso.
Imports Actualizacion

''' <summary>Actualización de los módulos desde la vista completa.</summary>
Public Class PruebaActualizacion

    Friend Shared Function Version(ByVal sArchivo As String) As String
        Dim info As FileVersionInfo = FileVersionInfo.GetVersionInfo(sArchivo)
        Return info.FileMajorPart & "." & info.FileMinorPart
    End Function

    ''' <summary>
    ''' Without sAplicacion it starts application 3, e.g. caller "X" with "4" gives "/p4", "/rX",
    ''' "/ePrueba", "/dX/descargas".
    ''' </summary>
    Private Shared Function Inicia(ByVal sLlamador As String, Optional ByVal sAplicacion As String = "3") As Programa
        Dim programa As New Programa("/p" & sAplicacion, "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
        ' The condition handed to Espera is that the grid has at least one row, so callers act
        ' only once the component list is loaded.
        Programa.Espera(Function() programa.Rejilla().Count > 0)
        Return programa
    End Function

    Friend Shared Function Termina(ByVal programa As Programa) As String
        ' The visibility check is wrapped in EnVentana. Callers compare the returned text, which
        ' separates a finished run from a cancelled one.
        Programa.Espera(Function() programa.EnVentana(Function() CType(programa.Campo("uxLabelFinalizado"), Label).Visible))
        Return programa.Texto("uxLabelFinalizado")
    End Function

    <Fact>
    Public Sub ActualizaTodoLoPendienteYVolverLoMuestraAlDia()
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Removing the copies folder first means the Contabilidad.zip check further down can only
        ' pass if this run copied it.
        If Directory.Exists(Programa.sDatos & "/copias") Then Directory.Delete(Programa.sDatos & "/copias", True)
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador)
            programa.Pulsa("uxButtonActualizarAmbos")
            Assert.Equal("La actualización ha terminado.", Termina(programa))
            Dim sEstado As String = programa.Texto("uxTextBoxEstado")
            Dim iPosicion As Integer = 0
            For Each sLinea In {"Descargando Informes versión 2.3", "Instalando Informes versión 2.3", "Se ha instalado la actualización de Informes versión 2.3",
                                "Descargando Contabilidad versión 3.0", "Se ha instalado la actualización de Contabilidad versión 3.0",
                                "Descargando Listados versión 1.2", "Se ha instalado la actualización de Listados versión 1.2"}
                ' Searching from the previous match enforces order: each line must appear at or
                ' after the one before it, and -1 fails the assertion with the missing line as
                ' message.
                iPosicion = sEstado.IndexOf(sLinea, iPosicion)
                Assert.True(iPosicion >= 0, sLinea)
            Next
            Assert.DoesNotContain("Programa de prueba", sEstado)
            Assert.Equal("100 %", programa.Texto("uxLabelPorcentaje"))
            Assert.StartsWith("Completados", programa.Texto("uxLabelBytes"))
            Assert.Equal("2.3", Version(sLlamador & "/Modulos/Informes.dll"))
            Assert.Equal("3.0", Version(sLlamador & "/Modulos/Contabilidad.dll"))
            Assert.True(File.Exists(sLlamador & "/Listados/Listados.xml"))
            ' El paquete se copia a la carpeta de la ruta de copias y se borra tras instalarlo.
            Assert.True(File.Exists(Programa.sDatos & "/copias/Contabilidad.zip"))
            ' No .zip may remain anywhere under the caller folder, subfolders included.
            Assert.Empty(Directory.GetFiles(sLlamador, "*.zip", SearchOption.AllDirectories))

            programa.Pulsa("uxButtonVolver")
            ' After Volver, every row must turn light green before the installed versions are
            ' read.
            Programa.Espera(Function() programa.Rejilla().All(Function(f) f.DefaultCellStyle.BackColor = Color.LightGreen))
            Assert.Equal("2.3", CStr(PruebaInicio.Fila(programa.Rejilla(), "Informes").Cells("uxColumnVersionInstalada").Value))

            ' Sin nada pendiente, lo dice y se queda en la lista.
            programa.Pulsa("uxButtonActualizarAmbos")
            ' Contesta is given the expected message text and the button to press.
            Programa.Contesta("No hay actualizaciones obligatorias u opcionales.", "OK")
            Assert.True(programa.EnVentana(Function() CType(programa.Campo("uxPanelComponentes"), Panel).Visible))
        End Using
    End Sub

    <Fact>
    Public Sub LoInstaladoMasNuevoQueElServidorNoSeActualiza()
        ' Informes 3.0 y Listados 2.0: versión principal mayor y secundaria menor que las del servidor (2.3 y 1.2).
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Extracts Contabilidad.zip from the ftp data folder into Modulos with Python's zipfile
        ' module and waits for it to exit.
        Process.Start("python3", "-m zipfile -e " & Programa.sDatos & "/ftp/Contabilidad.zip " & sLlamador & "/Modulos").WaitForExit()
        ' Copying Contabilidad.dll over Informes.dll gives Informes the 3.0 version the test
        ' needs.
        File.Copy(sLlamador & "/Modulos/Contabilidad.dll", sLlamador & "/Modulos/Informes.dll", True)
        Directory.CreateDirectory(sLlamador & "/Listados")
        File.WriteAllText(sLlamador & "/Listados/Listados.xml", "<Listados><Version><Principal>2</Principal><Secundaria>0</Secundaria></Version></Listados>")
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador)
            ' All rows are already green before anything is pressed, so the newer local versions
            ' count as current.
            Assert.True(programa.Rejilla().All(Function(f) f.DefaultCellStyle.BackColor = Color.LightGreen))
            programa.Pulsa("uxButtonActualizarAmbos")
            Programa.Contesta("No hay actualizaciones obligatorias u opcionales.", "OK")
            Assert.Equal("3.0", Version(sLlamador & "/Modulos/Informes.dll"))
        End Using
    End Sub

    <Fact>
    Public Sub ActualizaSoloLaSeleccionEnSuOrden()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador)
            ' Row 3 is selected before row 1. The assertions require Listados to be installed
            ' before Informes starts downloading, and Contabilidad not to appear at all. Returning
            ' True only satisfies EnVentana's function signature.
            programa.EnVentana(Function()
                                   Dim rejilla As DataGridView = programa.Campo("uxDataGridView")
                                   rejilla.ClearSelection()
                                   rejilla.Rows(3).Selected = True
                                   rejilla.Rows(1).Selected = True
                                   Return True
                               End Function)
            programa.Pulsa("uxButtonActualizarSeleccionado")
            Assert.Equal("La actualización ha terminado.", Termina(programa))
            Dim sEstado As String = programa.Texto("uxTextBoxEstado")
            Dim iListados As Integer = sEstado.IndexOf("Se ha instalado la actualización de Listados")
            Assert.True(iListados >= 0 AndAlso iListados < sEstado.IndexOf("Descargando Informes"))
            Assert.DoesNotContain("Contabilidad", sEstado)
            ' Contabilidad keeps its starting 2.5 because it was not selected.
            Assert.Equal("2.5", Version(sLlamador & "/Modulos/Contabilidad.dll"))
            Assert.Equal("2.3", Version(sLlamador & "/Modulos/Informes.dll"))

            ' Volver trae la lista con las versiones nuevas de lo seleccionado.
            programa.Pulsa("uxButtonVolver")
            Programa.Espera(Function() programa.EnVentana(Function() CType(programa.Campo("uxPanelComponentes"), Panel).Visible))
            ' Maps module name to installed version. A repeated name in the grid would make
            ' ToDictionary throw.
            Dim versiones = programa.Rejilla().ToDictionary(Function(f) CStr(f.Cells("uxColumnNombre").Value), Function(f) CStr(f.Cells("uxColumnVersionInstalada").Value))
            Assert.Equal("2.3", versiones("Informes"))
            Assert.Equal("1.2", versiones("Listados"))
        End Using
    End Sub

    <Fact>
    Public Sub DescargaPorHttpCuandoLaRutaLoIndica()
        ' El paquete de la aplicación 4 solo está en el servidor HTTP.
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Application 4 selects the route whose package is on the HTTP server.
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador, "4")
            programa.Pulsa("uxButtonActualizarAmbos")
            Assert.Equal("La actualización ha terminado.", Termina(programa))
            Assert.Equal("2.3", Version(sLlamador & "/Modulos/Informes.dll"))
        End Using
    End Sub

    <Fact>
    Public Sub DescargaDeLaCarpetaLocalPredeterminada()
        ' Utilidades.zip solo está en la carpeta de red, la ruta 3, predeterminada en la configuración.
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Without its DLL, Utilidades becomes pending.
        File.Delete(sLlamador & "/Modulos/Utilidades.dll")
        Dim configuracion As New DataSet
        ' Starts from the untouched configuration and sets application 3's default download route
        ' to 3, then writes it as ConfigActualizacion.xml.
        configuracion.ReadXml(Programa.Carpeta & "ConfigActualizacion.original")
        configuracion.Tables("RutaPredeterminadaDescarga").Rows(0)("Valor") = 3
        configuracion.Tables("RutaPredeterminadaDescarga").Rows(0)("IdAplicacion") = 3
        configuracion.WriteXml(Programa.Carpeta & "ConfigActualizacion.xml")
        ' Uses the constructor with False instead of Inicia. The wait below requires exactly five
        ' rows, not just any.
        Using servicio As New Servicio(Servicio.sDireccion1), programa As New Programa(False, "/p3", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            programa.Pulsa("uxButtonActualizarAmbos")
            Assert.Equal("La actualización ha terminado.", Termina(programa))
            Assert.Equal("1.1", Version(sLlamador & "/Modulos/Utilidades.dll"))
        End Using
    End Sub

    <Fact>
    Public Sub PaqueteQueFaltaAvisaYQuedaCancelada()
        Dim sLlamador As String = Programa.CreaLlamador()
        File.Delete(sLlamador & "/Modulos/Utilidades.dll")
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador)
            programa.Pulsa("uxButtonActualizarAmbos")
            ' Contesta is matched on the file name alone; its return value must be the full
            ' warning text.
            Assert.Equal("No se ha encontrado el archivo Utilidades.zip, por favor póngase en contacto con su administrador.", Programa.Contesta("Utilidades.zip", "OK"))
            Assert.Equal("La actualización fue cancelada.", Termina(programa))
            ' The status text keeps the failed module and its version.
            Assert.Contains("No se ha podido instalar la actualización de Utilidades versión 1.1 .", programa.Texto("uxTextBoxEstado"))
        End Using
    End Sub

    <Fact>
    Public Sub CancelarDetieneLaDescargaYSalirArrancaElLlamador()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1)
            ' Runs CancelaYSale in another process with the caller folder as its only argument,
            ' and expects exit code 0.
            Assert.Equal(0, Programa.EnOtroProceso("PruebaActualizacion.CancelaYSale", sLlamador))
        End Using
        ' The caller's log must hold exactly "ejecutado " and a line feed after Salir.
        Assert.Equal("ejecutado " & vbLf, File.ReadAllText(sLlamador & "/Prueba.log"))
        ' Cancelling must leave no Grande.zip in Modulos.
        Assert.False(File.Exists(sLlamador & "/Modulos/Grande.zip"))
    End Sub

    ''' <summary>Escenario de otro proceso: cancela la descarga de Grande.zip y pulsa Salir.</summary>
    Public Shared Sub CancelaYSale(ByVal args As String())
        ' args(0) is the caller folder; application 5 is the one that downloads Grande.zip.
        Dim programa As Programa = Inicia(args(0), "5")
        programa.Pulsa("uxButtonActualizarAmbos")
        ' Cancel is pressed only once the bytes label starts with "Completados".
        Programa.Espera(Function() programa.Texto("uxLabelBytes").StartsWith("Completados"))
        programa.Pulsa("uxButtonCancelar")
        Assert.Equal("La actualización fue cancelada.", Termina(programa))
        Dim sEstado As String = programa.Texto("uxTextBoxEstado")
        Assert.Contains("Cancelando la actualización ...", sEstado)
        Assert.Contains("Se ha cancelado la actualización.", sEstado)
        ' After cancelling, the cancel button's caption changes to "Salir", so the second press
        ' below goes to Salir.
        Assert.Equal("Salir", programa.Texto("uxButtonCancelar"))
        programa.Pulsa("uxButtonCancelar")
        ' Keeps this process running for 30 seconds after Salir; the outer test then reads its
        ' exit code and the caller's log.
        Threading.Thread.Sleep(30000)
    End Sub

End Class
