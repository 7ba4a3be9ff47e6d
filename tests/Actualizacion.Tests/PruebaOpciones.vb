Imports Actualizacion

''' <summary>La vista de opciones: rutas de descarga, acceso remoto y versiones beta.</summary>
Public Class PruebaOpciones

    ''' <summary>
    ''' Returns only once the grid lists five modules. bConfiguracionNueva defaults to True. Pass
    ''' False when a second start has to read what the first one saved.
    ''' </summary>
    Private Shared Function Inicia(ByVal sLlamador As String, Optional ByVal bConfiguracionNueva As Boolean = True) As Programa
        Dim programa As New Programa(bConfiguracionNueva, "/p3", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
        Programa.Espera(Function() programa.Rejilla().Count = 5)
        Return programa
    End Function

    ''' <summary>
    ''' The route grid fills after the Opciones click, so the method waits until it has rows before
    ''' returning them.
    ''' </summary>
    Private Shared Function AbreOpciones(ByVal programa As Programa) As List(Of DataGridViewRow)
        programa.Pulsa("uxButtonOpciones")
        Programa.Espera(Function() Rutas(programa).Count > 0)
        Return Rutas(programa)
    End Function

    Private Shared Function Rutas(ByVal programa As Programa) As List(Of DataGridViewRow)
        ' The rows are read on the form's thread. The returned list still holds the live grid
        ' rows.
        Return programa.EnVentana(Function() CType(programa.Campo("uxDataGridViewRutasDescarga"), DataGridView).Rows.Cast(Of DataGridViewRow).ToList())
    End Function

    ''' <summary>
    ''' Rereads ConfigActualizacion.xml from disk on every call, so assertions see what the program
    ''' saved rather than its state in memory.
    ''' </summary>
    Private Shared Function Configuracion(ByVal sTabla As String) As DataTable
        Dim datos As New DataSet
        datos.ReadXml(Programa.Carpeta & "ConfigActualizacion.xml")
        Return datos.Tables(sTabla)
    End Function

    <Fact>
    Public Sub ListaLasRutasConSuDisponibilidadYVuelve()
        ' Any copias folder left in sDatos by earlier tests is deleted first, so the route
        ' availabilities checked below start from the same state every run.
        If Directory.Exists(Programa.sDatos & "/copias") Then Directory.Delete(Programa.sDatos & "/copias", True)
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(Programa.CreaLlamador())
            Dim filas As List(Of DataGridViewRow) = AbreOpciones(programa)
            ' Each tuple holds a route id, its available and default texts, and its colour. Route
            ' 2 is the default, and route 4 is unavailable and Salmon.
            Dim esperado = {(2, "Sí", "Sí", Color.LightGreen), (3, "Sí", "No", Color.LightGreen), (4, "No", "No", Color.Salmon)}
            ' Exactly three routes are listed.
            Assert.Equal(esperado.Length, filas.Count)
            For Each ruta In esperado
                Dim fila As DataGridViewRow = filas.First(Function(f) CInt(f.Cells("uxColumnRDIdRutaDescarga").Value) = ruta.Item1)
                Assert.Equal(ruta.Item2, CStr(fila.Cells("uxColumnRDDisponibleDesc").Value))
                Assert.Equal(ruta.Item3, CStr(fila.Cells("uxColumnRDPredeterminadoDesc").Value))
                Assert.Equal(ruta.Item4, fila.DefaultCellStyle.BackColor)
            Next
            programa.Pulsa("uxButtonVolverOpciones")
            ' Back returns from the options panel to the components panel.
            Programa.Espera(Function() programa.EnVentana(Function() Not CType(programa.Campo("uxPanelOpciones"), Panel).Visible AndAlso CType(programa.Campo("uxPanelComponentes"), Panel).Visible))
        End Using
    End Sub

    ''' <summary>
    ''' Makes route 3 the default and checks that this choice is saved for application 3 and used by
    ''' the next update.
    ''' </summary>
    <Fact>
    Public Sub LaRutaPredeterminadaSeGuardaYSeUsaEnLaSiguienteActualizacion()
        ' Utilidades.zip solo está en la carpeta de red (ruta 3).
        Dim sLlamador As String = Programa.CreaLlamador()
        ' Deleting Utilidades.dll gives the update something to fetch, and that package is only
        ' found through route 3.
        File.Delete(sLlamador & "/Modulos/Utilidades.dll")
        Using servicio As New Servicio(Servicio.sDireccion1), programa As Programa = Inicia(sLlamador)
            AbreOpciones(programa)
            programa.EnVentana(Function()
                                   Dim rejilla As DataGridView = programa.Campo("uxDataGridViewRutasDescarga")
                                   ' Route 3 has to be the current row before Predeterminado is
                                   ' pressed.
                                   rejilla.CurrentCell = rejilla.Rows.Cast(Of DataGridViewRow).First(Function(f) CInt(f.Cells("uxColumnRDIdRutaDescarga").Value) = 3).Cells("uxColumnRDNombre")
                                   Return True
                               End Function)
            programa.Pulsa("uxButtonPredeterminado")
            Programa.Espera(Function() Rutas(programa).Any(Function(f) CInt(f.Cells("uxColumnRDIdRutaDescarga").Value) = 3 AndAlso CStr(f.Cells("uxColumnRDPredeterminadoDesc").Value) = "Sí"))
            ' Route 2 loses its default mark, so only one route is the default at a time.
            Assert.Equal("No", CStr(Rutas(programa).First(Function(f) CInt(f.Cells("uxColumnRDIdRutaDescarga").Value) = 2).Cells("uxColumnRDPredeterminadoDesc").Value))
            ' Select returns an array of rows. The row for IdAplicacion 3 must hold "3".
            Assert.Equal("3", CStr(Configuracion("RutaPredeterminadaDescarga").Select("IdAplicacion = 3")(0)("Valor")))

            ' The update button is on the components panel, so the test has to return there first.
            programa.Pulsa("uxButtonVolverOpciones")
            programa.Pulsa("uxButtonActualizarAmbos")
            Assert.Equal("La actualización ha terminado.", PruebaActualizacion.Termina(programa))
            Assert.True(File.Exists(sLlamador & "/Modulos/Utilidades.dll"))
        End Using
    End Sub

    <Fact>
    Public Sub ElAccesoRemotoSeGuardaYSeLeeAlArrancar()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1)
            Using programa As Programa = Inicia(sLlamador)
                AbreOpciones(programa)
                ' Invoke blocks until the box is checked on the form thread, so the saved file is
                ' read straight away without waiting. The beta test instead uses BeginInvoke and
                ' waits.
                programa.Formulario.Invoke(New Action(Sub() CType(programa.Campo("uxCheckBoxRemoto"), CheckBox).Checked = True))
                Assert.Equal("1", CStr(Configuracion("ServidorAccesoRemoto").Rows(0)("Valor")))
            End Using
            ' The False flag makes the second start read the configuration the first one saved.
            Using programa As Programa = Inicia(sLlamador, False)
                Assert.True(programa.EnVentana(Function() CType(programa.Campo("uxCheckBoxRemoto"), CheckBox).Checked))
                Assert.True(CBool(programa.Campo("bRemoto")))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LasVersionesBetaPidenReiniciarYSeListanAlArrancar()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1)
            Using programa As Programa = Inicia(sLlamador)
                AbreOpciones(programa)
                ' BeginInvoke does not block, because checking this box raises a modal message.
                ' Contesta answers that message from the test thread.
                programa.Formulario.BeginInvoke(New Action(Sub() CType(programa.Campo("uxCheckBoxVerVersionesBeta"), CheckBox).Checked = True))
                Programa.Contesta("Reinicie el actualizador para que los cambios surtan efecto.", "OK")
                ' The saved value is polled, since it may only be written after the message has
                ' been answered.
                Programa.Espera(Function() CStr(Configuracion("VerVersionesBeta").Rows(0)("Valor")) = "1")
            End Using
            Using programa As Programa = Inicia(sLlamador, False)
                Dim informes As DataGridViewRow = PruebaInicio.Fila(programa.Rejilla(), "Informes")
                ' With beta versions on, the latest-version column shows 2.4 for Informes instead
                ' of 2.3.
                Assert.Equal("2.4", CStr(informes.Cells("uxColumnVersionUltima").Value))
                Assert.True(programa.EnVentana(Function() CType(programa.Campo("uxCheckBoxVerVersionesBeta"), CheckBox).Checked))
            End Using
        End Using
    End Sub

End Class
