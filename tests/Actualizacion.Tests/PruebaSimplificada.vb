Imports Actualizacion

''' <summary>Vista simplificada (/o), actualización forzada (/m) y actualización del propio actualizador.</summary>
Public Class PruebaSimplificada

    ''' <summary>Un proceso del usuario con el nombre del programa llamador (Prueba), como si estuviera abierto.</summary>
    Friend Shared Function AbreLlamador() As Process
        ' Each call uses a fresh folder named by a Guid, so File.Copy never finds an existing
        ' Prueba file. The file is named Prueba so the process name matches /ePrueba.
        Dim sPrueba As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"), "Prueba")
        Directory.CreateDirectory(Path.GetDirectoryName(sPrueba))
        ' Relies on the Unix /bin/sleep binary and on chmod being able to mark the copy
        ' executable.
        File.Copy("/bin/sleep", sPrueba)
        Process.Start("chmod", "+x " & sPrueba).WaitForExit()
        ' The process sleeps for 600 seconds. Tests either kill it or expect the updater to close
        ' it.
        Return Process.Start(sPrueba, "600")
    End Function

    Private Shared Function Inicia(ByVal sLlamador As String, ParamArray opciones As String()) As Programa
        ' The fixed arguments come first, and extra options such as /o or /m are appended after
        ' them. Unlike PruebaOpciones.Inicia, this does not wait for the grid.
        Return New Programa({"/p3", "/r" & sLlamador, "/ePrueba", "/nPrueba", "/d" & sLlamador & "/descargas"}.Concat(opciones).ToArray())
    End Function

    Private Shared Function Habilitado(ByVal programa As Programa, ByVal sBoton As String) As Boolean
        ' Enabled is read on the form's thread.
        Return programa.EnVentana(Function() CType(programa.Campo(sBoton), Button).Enabled)
    End Function

    ''' <summary>
    ''' The service is paused before the program starts, so the simplified view stays on downloading
    ''' the configuration with every button disabled. Once the service resumes, the buttons enable.
    ''' </summary>
    <Fact>
    Public Sub EsperaALaConfiguracionYOpcionesMuestraLaLista()
        Using servicio As New Servicio(Servicio.sDireccion1)
            ' -STOP pauses the service, and -CONT resumes it below.
            servicio.Senal("-STOP")
            Using programa As Programa = Inicia(Programa.CreaLlamador(), "/o")
                Assert.True(programa.EnVentana(Function() CType(programa.Campo("uxPanelSimplificado"), Panel).Visible))
                Assert.Equal("Descargando configuración.", programa.Texto("uxlblEstadoSimplificado"))
                ' None of the three buttons may be enabled while the configuration is still
                ' downloading.
                Assert.False(Habilitado(programa, "uxbtnActualizar") OrElse Habilitado(programa, "uxbtnVerMasOpciones") OrElse Habilitado(programa, "uxbtnSalir"))
                servicio.Senal("-CONT")
                Programa.Espera(Function() Habilitado(programa, "uxbtnActualizar") AndAlso Habilitado(programa, "uxbtnSalir"))
                Assert.Equal("Pulse actualizar para comenzar la actualización.", programa.Texto("uxlblEstadoSimplificado"))

                programa.Pulsa("uxbtnVerMasOpciones")
                Programa.Espera(Function() programa.EnVentana(Function() CType(programa.Campo("uxPanelComponentes"), Panel).Visible AndAlso Not CType(programa.Campo("uxPanelSimplificado"), Panel).Visible))
                ' "More options" switches to the full view, which still lists the five modules.
                Assert.Equal(5, programa.Rejilla().Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ActualizarCierraElLlamadorYDescargaLoPendiente()
        Dim sLlamador As String = Programa.CreaLlamador()
        Dim llamador As Process = AbreLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador, "/o")
            Programa.Espera(Function() Habilitado(programa, "uxbtnActualizar"))
            ' Otro proceso que acaba mientras se pregunta no detiene la actualización.
            Dim corto As Process = Process.Start("sleep", "2")
            programa.Pulsa("uxbtnActualizar")
            ' The message box is matched by its type name, MessageBoxForm.
            Programa.Espera(Function() Programa.Ventanas().Any(Function(f) f.GetType().Name = "MessageBoxForm"))
            ' The short process is sure to have ended before the question is answered.
            corto.WaitForExit()
            ' Answering Yes lets the updater close the caller, which must then exit within five
            ' seconds.
            Programa.Contesta("El programa está abierto. Es necesario cerrarlo para continuar.", "Yes")
            ' Programa de prueba (principal), Informes, Contabilidad y Listados: cada uno acaba preguntando.
            For i As Integer = 1 To 4
                Programa.Contesta("Actualización completada, ¿Desea ejecutar el programa?", "No")
            Next
            Programa.Espera(Function() programa.Texto("uxLabelFinalizadoSimplificado") = "La actualización ha terminado." AndAlso Habilitado(programa, "uxbtnSalir"))
            ' The caller process started by AbreLlamador must have ended by now.
            Assert.True(llamador.WaitForExit(5000))
            Assert.Equal("100 %", programa.Texto("uxLabelPorcentajeSimplificado"))
            ' Contabilidad reaches 3.0 and Informes 2.3, the version listed for it when beta
            ' versions are off.
            Assert.Equal("3.0", PruebaActualizacion.Version(sLlamador & "/Modulos/Contabilidad.dll"))
            Assert.Equal("2.3", PruebaActualizacion.Version(sLlamador & "/Modulos/Informes.dll"))
            ' bEjecutarAlSalir is True after the update, even though every "run the program?"
            ' question was answered No.
            Assert.True(CBool(programa.Campo("bEjecutarAlSalir")))
        End Using
    End Sub

    ''' <summary>
    ''' Runs in another process, because pressing Salir ends the program. Prueba.log then holds a
    ''' single "ejecutado " line, so the caller was started exactly once.
    ''' </summary>
    <Fact>
    Public Sub SalirArrancaElProgramaTrasActualizar()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1)
            Assert.Equal(0, Programa.EnOtroProceso("PruebaSimplificada.ActualizaYSale", sLlamador))
        End Using
        Assert.Equal("ejecutado " & vbLf, File.ReadAllText(sLlamador & "/Prueba.log"))
    End Sub

    ''' <summary>Escenario de otro proceso: actualiza, no ejecuta el programa al acabar y pulsa Salir.</summary>
    Public Shared Sub ActualizaYSale(ByVal args As String())
        ' The same four answers of No as in the previous test, followed by Salir.
        Dim programa As Programa = Inicia(args(0), "/o")
        Programa.Espera(Function() Habilitado(programa, "uxbtnActualizar"))
        programa.Pulsa("uxbtnActualizar")
        For i As Integer = 1 To 4
            Programa.Contesta("Actualización completada, ¿Desea ejecutar el programa?", "No")
        Next
        Programa.Espera(Function() Habilitado(programa, "uxbtnSalir"))
        programa.Pulsa("uxbtnSalir")
        ' The sleep keeps the process alive while Salir shuts the program down.
        Threading.Thread.Sleep(30000)
    End Sub

    ''' <summary>
    ''' With /m, the full view starts the update without any button being pressed.
    ''' </summary>
    <Fact>
    Public Sub ForzadaEnLaVistaCompletaEmpiezaSola()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador, "/m")
            Assert.Equal("La actualización ha terminado.", PruebaActualizacion.Termina(programa))
            Assert.Equal("3.0", PruebaActualizacion.Version(sLlamador & "/Modulos/Contabilidad.dll"))
        End Using
    End Sub

    ''' <summary>
    ''' With /o and /m together, the open caller is closed without any question asked and then
    ''' started again, which writes Prueba.log.
    ''' </summary>
    <Fact>
    Public Sub ForzadaEnLaSimplificadaCierraYVuelveAArrancarElLlamador()
        Dim sLlamador As String = Programa.CreaLlamador()
        Dim llamador As Process = AbreLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1)
            Assert.Equal(0, Programa.EnOtroProceso("PruebaSimplificada.Forzada", sLlamador))
        End Using
        ' The updater closed the sleeping Prueba process started by AbreLlamador.
        Assert.True(llamador.HasExited)
        Assert.Equal("ejecutado " & vbLf, File.ReadAllText(sLlamador & "/Prueba.log"))
    End Sub

    ''' <summary>Escenario de otro proceso: /o /m, sin preguntas, hasta que el programa termina.</summary>
    Public Shared Sub Forzada(ByVal args As String())
        ' No Contesta calls are made, because this mode asks nothing.
        Inicia(args(0), "/o", "/m")
        Threading.Thread.Sleep(60000)
    End Sub

    ''' <summary>Datos del servicio en que la aplicación 1 (el actualizador) tiene la versión 9.0.</summary>
    Private Shared Function DatosConActualizadorNuevo(ByVal sLlamador As String) As String
        ' Copies Datos.xml with application 1's entry raised from 1.0 to 9.0 and its
        ' RutaInstalacion pointed at the caller's descargas folder. Replace matches the exact
        ' text, including element order.
        Dim sDatos As String = sLlamador & "/Datos.xml"
        File.WriteAllText(sDatos, File.ReadAllText(Programa.Carpeta & "Datos.xml").Replace(
            "<Version>1.0</Version><Fecha>2026-10-01</Fecha><VersionPrincipal>1</VersionPrincipal><VersionSecundaria>0</VersionSecundaria><RutaInstalacion>#</RutaInstalacion>",
            "<Version>9.0</Version><Fecha>2026-10-01</Fecha><VersionPrincipal>9</VersionPrincipal><VersionSecundaria>0</VersionSecundaria><RutaInstalacion>" & sLlamador & "/descargas</RutaInstalacion>"))
        Directory.CreateDirectory(sLlamador & "/descargas")
        ' The copy of Prueba.exe placed in descargas as Actualizacion.exe is what gets run. That
        ' is why its log is expected in descargas/Prueba.log.
        File.Copy(sLlamador & "/Prueba.exe", sLlamador & "/descargas/Actualizacion.exe")
        Return sDatos
    End Function

    <Fact>
    Public Sub SeActualizaASiMismoYElSiguienteArranqueUsaLosParametrosGuardados()
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Resetting the configuration from the .original copy makes the saved parameters below
        ' come only from this run.
        File.Copy(Programa.Carpeta & "ConfigActualizacion.original", Programa.Carpeta & "ConfigActualizacion.xml", True)
        Using servicio As New Servicio(DatosConActualizadorNuevo(sLlamador), {Servicio.sDireccion1})
            Assert.Equal(0, Programa.EnOtroProceso("PruebaSimplificada.ActualizaElActualizador", sLlamador))
        End Using
        ' El paquete descargado se ha ejecutado, y los parámetros quedan en la configuración.
        Assert.Equal("ejecutado " & vbLf, File.ReadAllText(sLlamador & "/descargas/Prueba.log"))
        Dim configuracion As New DataSet
        configuracion.ReadXml(Programa.Carpeta & "ConfigActualizacion.xml")
        ' The saved loader path is the caller path plus "\LoaderActualizacion.exe " with a
        ' backslash and a trailing space.
        Assert.Equal(sLlamador & "\LoaderActualizacion.exe ", CStr(configuracion.Tables("RutaProgramaCargador").Rows(0)("Valor")))
        ' "3" is the application id passed as /p3.
        Assert.Equal("3", CStr(configuracion.Tables("ParametroIdAplicacion").Rows(0)("Valor")))

        ' Sin argumentos, el siguiente arranque toma los guardados.
        Using servicio As New Servicio(Servicio.sDireccion1), programa As New Programa(False)
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            Assert.Equal(sLlamador, CStr(programa.Campo("sRutaProgramaLlamadorParametro")))
        End Using
    End Sub

    ''' <summary>Escenario de otro proceso: arranque en la vista completa con el actualizador desfasado.</summary>
    Public Shared Sub ActualizaElActualizador(ByVal args As String())
        ' The full view is started with no clicks. The outdated updater is enough to start its own
        ' update.
        Dim programa As New Programa(False, "/p3", "/r" & args(0), "/ePrueba", "/d" & args(0) & "/descargas")
        Threading.Thread.Sleep(60000)
    End Sub

    <Fact>
    Public Sub SeActualizaASiMismoEnLaVistaSimplificada()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(DatosConActualizadorNuevo(sLlamador), {Servicio.sDireccion1})
            Assert.Equal(0, Programa.EnOtroProceso("PruebaSimplificada.ActualizaElActualizadorSimplificado", sLlamador))
        End Using
        Assert.Equal("ejecutado " & vbLf, File.ReadAllText(sLlamador & "/descargas/Prueba.log"))
    End Sub

    ''' <summary>Escenario de otro proceso: /o con el actualizador desfasado; acepta el aviso.</summary>
    Public Shared Sub ActualizaElActualizadorSimplificado(ByVal args As String())
        Inicia(args(0), "/o")
        ' In the simplified view, the updater's own update is announced first, and the scenario
        ' presses OK on that notice.
        Programa.Contesta("Es necesario actualizar el actualizador.", "OK")
        Threading.Thread.Sleep(60000)
    End Sub

End Class
