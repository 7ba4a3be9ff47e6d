Imports Actualizacion
Imports Actualizacion.com.zalmevia.tecnodistribucion

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Arranque: la lista de módulos de la aplicación frente al servicio de distribución.</summary>
Public Class PruebaInicio

    ''' <summary>
    ''' First throws InvalidOperationException when no row carries the name, so a missing module
    ''' fails the test here. When names repeat, it returns the earliest row.
    ''' </summary>
    Friend Shared Function Fila(ByVal filas As List(Of DataGridViewRow), ByVal sNombre As String) As DataGridViewRow
        Return filas.First(Function(f) CStr(f.Cells("uxColumnNombre").Value) = sNombre)
    End Function

    ''' <summary>
    ''' Against the service at the first address, checks each module's installed version and colour,
    ''' its download size and notes, and the tooltip shown for a selected row.
    ''' </summary>
    <Fact>
    Public Sub ListaLosModulosConSuEstado()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion1), programa As New Programa("/p3", "/r" & sLlamador, "/ePrueba", "/nPrueba", "/d" & sLlamador & "/descargas")
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            Dim filas As List(Of DataGridViewRow) = programa.Rejilla()
            ' The service lists five modules, including Utilidades at 1.1.
            Dim esperado = {("Programa de prueba", "2.1", Color.LightGreen), ("Informes", "2.0", Color.Khaki), ("Contabilidad", "2.5", Color.LightCoral), ("Listados", "No instalado", Color.LightCoral), ("Utilidades", "1.1", Color.LightGreen)}
            For Each modulo In esperado
                Dim filaModulo As DataGridViewRow = Fila(filas, modulo.Item1)
                Assert.Equal(modulo.Item2, CStr(filaModulo.Cells("uxColumnVersionInstalada").Value))
                Assert.Equal(modulo.Item3, filaModulo.DefaultCellStyle.BackColor)
            Next
            Dim informes As DataRow = CType(Fila(filas, "Informes").DataBoundItem, DataRowView).Row
            ' The Version field is 2.3, even though the notes mention 2.4 (beta).
            ' LasVersionesBetaPidenReiniciarYSeListanAlArrancar shows 2.4 as the latest version
            ' once beta versions are turned on.
            Assert.Equal("2.3", CStr(informes("Version")))
            ' TamanoDescarga must equal the byte length of Informes.zip in the ftp folder under
            ' sDatos. A package that is missing gives -1, as Utilidades shows below.
            Assert.Equal(New FileInfo(Programa.sDatos & "/ftp/Informes.zip").Length, CLng(informes("TamanoDescarga")))
            Assert.Equal("2.1: Informe de ventas por zona." & vbLf & "2.3: Exportación de informes a PDF." & vbLf & "2.4 (beta): Nuevo diseñador de informes.", CStr(informes("CambiosVersion")))
            ' El paquete de Utilidades no está en el servidor FTP.
            Assert.Equal(-1, CLng(CType(Fila(filas, "Utilidades").DataBoundItem, DataRowView).Row("TamanoDescarga")))
            ' By the time the grid is filled, no SplashForm may remain open.
            Assert.DoesNotContain(Programa.Ventanas, Function(f) TypeOf f Is SplashForm)

            ' Al elegir una fila, el aviso muestra su tamaño y sus cambios.
            Dim aviso As ToolTip = programa.Campo("myToolTip")
            programa.EnVentana(Function()
                                   CType(programa.Campo("uxDataGridView"), DataGridView).CurrentCell = Fila(filas, "Contabilidad").Cells("uxColumnNombre")
                                   Return True
                               End Function)
            Assert.Equal("Contabilidad:", aviso.ToolTipTitle)
        End Using
    End Sub

    ''' <summary>
    ''' A hand-written Listados.xml with Principal 1 and Secundaria 1 is read as installed version
    ''' "1.1". The row turns Khaki and keeps only the 1.2 note, just as Informes at 2.0 keeps its
    ''' notes from 2.1 upward.
    ''' </summary>
    <Fact>
    Public Sub ModuloDeListadosInstaladoTomaLaVersionDeSuXml()
        Dim sLlamador As String = Programa.CreaLlamador()
        Directory.CreateDirectory(sLlamador & "/Listados")
        File.WriteAllText(sLlamador & "/Listados/Listados.xml", "<Listados><Version><Principal>1</Principal><Secundaria>1</Secundaria></Version></Listados>")
        Using servicio As New Servicio(Servicio.sDireccion1), programa As New Programa("/p3", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            Dim listados As DataGridViewRow = Fila(programa.Rejilla(), "Listados")
            Assert.Equal("1.1", CStr(listados.Cells("uxColumnVersionInstalada").Value))
            Assert.Equal(Color.Khaki, listados.DefaultCellStyle.BackColor)
            Assert.Equal("1.2: Listado de clientes con saldo.", CStr(CType(listados.DataBoundItem, DataRowView).Row("CambiosVersion")))
        End Using
    End Sub

    ''' <summary>
    ''' The service answers only at sDireccion2. After the first address fails, the myServicio proxy
    ''' is left pointing at the second address.
    ''' </summary>
    <Fact>
    Public Sub SinRespuestaEnLaPrimeraDireccionUsaLaSegunda()
        Dim sLlamador As String = Programa.CreaLlamador()
        Using servicio As New Servicio(Servicio.sDireccion2), programa As New Programa("/p3", "/r" & sLlamador, "/ePrueba", "/d" & sLlamador & "/descargas")
            Programa.Espera(Function() programa.Rejilla().Count = 5)
            Assert.Equal("http://apps2.example:21400/DistribucionSrv.asmx", CType(programa.Campo("myServicio"), DistribucionSrv).Url)
        End Using
    End Sub

    <Fact>
    Public Sub SinRespuestaEnNingunaDireccionLoDiceYTermina()
        ' The scenario runs in another process, because the program ends after its notice. Exit
        ' code 0 is expected.
        Assert.Equal(0, Programa.EnOtroProceso("PruebaInicio.SinServicio", Programa.CreaLlamador()))
    End Sub

    ''' <summary>Escenario de otro proceso: vista simplificada sin servicio; acepta el aviso.</summary>
    Public Shared Sub SinServicio(ByVal args As String())
        ' This process starts no Servicio, so no address answers. /o asks for the simplified view.
        Dim programa As New Programa("/p3", "/r" & args(0), "/ePrueba", "/d" & args(0) & "/descargas", "/o")
        ' Contesta presses OK on the message box that carries this text.
        Programa.Contesta("No se ha podido conectar con el servicio de distribución", "OK")
        ' The 60-second sleep leaves the program time to end the process itself once OK has been
        ' pressed.
        Threading.Thread.Sleep(60000)
    End Sub

    ''' <summary>
    ''' Calls the DistribucionSrv proxy directly, without the program, to check how its asynchronous
    ''' calls report results and errors.
    ''' </summary>
    <Fact>
    Public Sub LaLlamadaAsincronaAvisaConSuResultado()
        Using servicio As New Servicio(Servicio.sDireccion1)
            Dim proxy As New DistribucionSrv With {.Url = Servicio.sDireccion1 & "distribucionsrv.asmx"}
            Dim modulos As CogeModulosPorIdAplicacionCompletedEventArgs = Nothing
            Dim fallo As CogeTodoModulosCompletedEventArgs = Nothing
            ' The handlers store the event args in locals, and the test thread then polls those
            ' locals with Espera.
            AddHandler proxy.CogeModulosPorIdAplicacionCompleted, Sub(sender, e) modulos = e
            AddHandler proxy.CogeTodoModulosCompleted, Sub(sender, e) fallo = e
            ' The id 3 matches the application selected with /p3, which PruebaSimplificada finds
            ' saved as ParametroIdAplicacion.
            proxy.CogeModulosPorIdAplicacionAsync(3)
            Programa.Espera(Function() modulos IsNot Nothing)
            Dim datos As New DataSet
            ' Result is an XML string, which is read into a DataSet.
            datos.ReadXml(New StringReader(modulos.Result))
            ' Module ids 31 to 35 come back in this order, one for each of the five grid rows the
            ' other tests wait for.
            Assert.Equal({31, 32, 33, 34, 35}, datos.Tables("ModulosPorIdAplicacion").Rows.Cast(Of DataRow).Select(Function(f) CInt(f("IdModulo"))).ToArray())

            ' Una operación que el servicio no atiende llega como error, y Result lo lanza.
            proxy.CogeTodoModulosAsync()
            Programa.Espera(Function() fallo IsNot Nothing)
            ' The operation the service does not handle comes back in Error as a SoapException.
            Assert.IsAssignableFrom(Of Web.Services.Protocols.SoapException)(fallo.Error)
            ' Reading Result rethrows that error wrapped in a TargetInvocationException.
            Assert.Throws(Of Reflection.TargetInvocationException)(Function() fallo.Result)
        End Using
    End Sub

End Class
