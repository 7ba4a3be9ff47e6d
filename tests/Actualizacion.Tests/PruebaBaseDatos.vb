Imports Actualizacion

''' <summary>Espera al acceso remoto y modo de base de datos (/s /b).</summary>
Public Class PruebaBaseDatos

    ''' <summary>
    ''' Puts ServidorAccesoRemoto at 1 and starts a process that stands for the open caller. It then
    ''' checks that updating opens an AvisoForm, that the notice closes by itself and that the
    ''' update still finishes.
    ''' </summary>
    <Fact>
    Public Sub ConAccesoRemotoYElLlamadorAbiertoAvisaYEsperaAntesDeActualizar()
        Dim sLlamador As String = Programa.CreaLlamador()
        Directory.CreateDirectory(sLlamador & "/descargas")
        Dim configuracion As New DataSet
        ' The configuration is rebuilt from the .original copy with the first ServidorAccesoRemoto
        ' row's Valor set to 1. Programa then gets False as its first argument, the flag named
        ' bConfiguracionNueva in PruebaOpciones.Inicia, so this edited file is the one under test.
        configuracion.ReadXml(Programa.Carpeta & "ConfigActualizacion.original")
        configuracion.Tables("ServidorAccesoRemoto").Rows(0)("Valor") = 1
        configuracion.WriteXml(Programa.Carpeta & "ConfigActualizacion.xml")
        ' AbreLlamador starts a process named Prueba, the name passed with /ePrueba, that sleeps
        ' for 600 seconds, so the updater finds its caller open.
        Dim llamador As Process = PruebaSimplificada.AbreLlamador()
        Try
            Using servicio As New Servicio(Servicio.sDireccion1), programa As New Programa(False, "/p3", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
                ' Five rows in the grid means the module list has loaded, so the update button can
                ' be pressed.
                Programa.Espera(Function() programa.Rejilla().Count = 5)
                programa.Pulsa("uxButtonActualizarAmbos")
                Programa.Espera(Function() Programa.Ventanas().OfType(Of AvisoForm).Any())
                ' While the notice is still showing, the 128-byte temporal.temp file is already in
                ' the descargas folder.
                Assert.Equal(128, New FileInfo(sLlamador & "/descargas/temporal.temp").Length)
                ' El aviso se cierra solo tras su cuenta atrás, y la actualización sigue.
                Programa.Espera(Function() Not Programa.Ventanas().OfType(Of AvisoForm).Any(), 90)
                Assert.Equal("La actualización ha terminado.", PruebaActualizacion.Termina(programa))
            End Using
        Finally
            ' Kill sits in Finally so that an assertion failure cannot leave the sleeping Prueba
            ' process alive, where later tests would find the caller open.
            llamador.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' No Servicio is created here. The /s and /b arguments point the program at a database on
    ''' localhost, so the versions and notes checked below must come from that database.
    ''' </summary>
    <Fact>
    Public Sub ListaYActualizaLosModulosDeLaBaseDeDatos()
        ' Sin servicio de distribución: todo sale de la base de datos.
        Dim sLlamador As String = Programa.CreaLlamador()
        Using programa As New Programa("/p3", "/slocalhost", "/bactualizacion", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            Dim filas As List(Of DataGridViewRow) = programa.Rejilla()
            ' Each tuple holds a module name, its installed-version text and its row colour.
            ' Utilidades, the fifth row, is not checked here.
            Dim esperado = {("Programa de prueba", "2.1", Color.LightGreen), ("Informes", "2.0", Color.Khaki), ("Contabilidad", "2.5", Color.LightCoral), ("Listados", "No instalado", Color.LightCoral)}
            For Each modulo In esperado
                Dim fila As DataGridViewRow = PruebaInicio.Fila(filas, modulo.Item1)
                Assert.Equal(modulo.Item2, CStr(fila.Cells("uxColumnVersionInstalada").Value))
                Assert.Equal(modulo.Item3, fila.DefaultCellStyle.BackColor)
            Next
            Dim informes As DataRow = CType(PruebaInicio.Fila(filas, "Informes").DataBoundItem, DataRowView).Row
            ' The database notes contain only the 2.1 and 2.3 entries, joined by a line feed. The
            ' service in PruebaInicio also returns a 2.4 (beta) line.
            Assert.Equal("2.1: Informe de ventas por zona." & vbLf & "2.3: Exportación de informes a PDF.", CStr(informes("CambiosVersion")))
            ' Listados no tiene notas: el aviso muestra solo el tamaño.
            Dim listados As DataGridViewRow = PruebaInicio.Fila(filas, "Listados")
            ' The notes field for Listados is DBNull, not an empty string.
            Assert.True(IsDBNull(CType(listados.DataBoundItem, DataRowView).Row("CambiosVersion")), "notas")
            Dim aviso As ToolTip = programa.Campo("myToolTip")
            ' Setting CurrentCell has to run on the form's thread, so it goes through EnVentana.
            ' The lambda returns True only because EnVentana takes a function.
            programa.EnVentana(Function()
                                   CType(programa.Campo("uxDataGridView"), DataGridView).CurrentCell = listados.Cells("uxColumnNombre")
                                   Return True
                               End Function)
            ' The tooltip title is the module name followed by a colon.
            Assert.Equal("Listados:", aviso.ToolTipTitle)

            programa.Pulsa("uxButtonActualizarAmbos")
            Assert.Equal("La actualización ha terminado.", PruebaActualizacion.Termina(programa))
            ' The module that was not installed before now has its Listados.xml in the caller's
            ' Listados folder.
            Assert.True(File.Exists(sLlamador & "/Listados/Listados.xml"))
        End Using
    End Sub

End Class
