' Sustituto del servicio web de distribución: responde por SOAP a las operaciones que usa el
' actualizador, con los datos de un archivo DataSet XML (tablas Modulos, RutasDescarga y
' RegistroCambios).
' Uso: DistribucionSrv.exe Datos.xml http://distribucion.example:8080/distribucionsrv.asmx/ [...]
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Xml

Module Servicio

    Private Const sEspacio As String = "http://tempuri.org/"
    Private myDatos As New DataSet

    Sub Main(ByVal args As String())
        myDatos.ReadXml(args(0))
        Dim escucha As New HttpListener
        For Each sPrefijo As String In args.Skip(1)
            escucha.Prefixes.Add(sPrefijo)
        Next
        escucha.Start()
        Console.WriteLine("Servicio de distribución escuchando.")
        While True
            Atiende(escucha.GetContext())
        End While
    End Sub

    Private Sub Atiende(ByVal contexto As HttpListenerContext)
        Dim sRespuesta As String
        Try
            Dim peticion As New XmlDocument
            peticion.Load(contexto.Request.InputStream)
            Dim operacion As XmlElement = peticion.GetElementsByTagName("Body", "http://schemas.xmlsoap.org/soap/envelope/")(0).FirstChild
            Dim parametros As New Dictionary(Of String, String)
            For Each parametro As XmlNode In operacion.ChildNodes
                parametros(parametro.LocalName) = parametro.InnerText
            Next
            Dim sResultado As String = Ejecuta(operacion.LocalName, parametros)
            sResultado = "<" & operacion.LocalName & "Response xmlns=""" & sEspacio & """><" & operacion.LocalName & "Result>" & System.Security.SecurityElement.Escape(sResultado) & "</" & operacion.LocalName & "Result></" & operacion.LocalName & "Response>"
            sRespuesta = Sobre(sResultado)
        Catch ex As Exception
            contexto.Response.StatusCode = 500
            sRespuesta = Sobre("<soap:Fault><faultcode>soap:Server</faultcode><faultstring>" & System.Security.SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>")
        End Try
        Dim bytes As Byte() = Encoding.UTF8.GetBytes(sRespuesta)
        contexto.Response.ContentType = "text/xml; charset=utf-8"
        contexto.Response.OutputStream.Write(bytes, 0, bytes.Length)
        contexto.Response.Close()
    End Sub

    Private Function Sobre(ByVal sCuerpo As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & sCuerpo & "</soap:Body></soap:Envelope>"
    End Function

    Private Function Ejecuta(ByVal sOperacion As String, ByVal parametros As Dictionary(Of String, String)) As String
        Select Case sOperacion
            Case "CogeModulosPorIdAplicacion"
                Return CogeModulos(CInt(parametros("iIdAplicacion")), False)
            Case "CogeModulosPorIdAplicacionConVersionesBeta"
                Return CogeModulos(CInt(parametros("iIdAplicacion")), True)
            Case "CogeRutasDescargaPorIdAplicacion"
                Return ComoXml(Filtra("RutasDescarga", "IdAplicacion = " & CInt(parametros("iIdAplicacion"))), "RutasDescargaPorIdAplicacion")
            Case "CogeCambiosVersion"
                Return CogeCambiosVersion(CInt(parametros("iIdModulo")), CInt(parametros("iVersionPrincipal")), CInt(parametros("iVersionSecundaria")))
            Case Else
                Throw New NotSupportedException("Operación no disponible: " & sOperacion)
        End Select
    End Function

    Private Function Filtra(ByVal sTabla As String, ByVal sFiltro As String) As DataTable
        Dim vista As New DataView(myDatos.Tables(sTabla), sFiltro, String.Empty, DataViewRowState.CurrentRows)
        Return vista.ToTable()
    End Function

    ' La última versión de cada módulo de la aplicación; las beta solo si se piden.
    Private Function CogeModulos(ByVal iIdAplicacion As Integer, ByVal bBeta As Boolean) As String
        Dim versiones As DataTable = Filtra("Modulos", "IdAplicacion = " & iIdAplicacion & If(bBeta, "", " AND Beta = 0"))
        Dim modulos As DataTable = versiones.Clone()
        For Each grupo In versiones.Rows.Cast(Of DataRow).GroupBy(Function(f) CInt(f("IdModulo")))
            modulos.ImportRow(grupo.OrderByDescending(Function(f) CInt(f("VersionPrincipal"))).ThenByDescending(Function(f) CInt(f("VersionSecundaria"))).First())
        Next
        modulos.Columns.Add("VersionInstalada", GetType(String))
        Return ComoXml(modulos, "ModulosPorIdAplicacion")
    End Function

    ' Los textos de los cambios de las versiones posteriores a la indicada, de la más antigua a la más nueva.
    Private Function CogeCambiosVersion(ByVal iIdModulo As Integer, ByVal iPrincipal As Integer, ByVal iSecundaria As Integer) As String
        Dim cambios As DataTable = Filtra("RegistroCambios", "IdModulo = " & iIdModulo & " AND (VersionPrincipal > " & iPrincipal & " OR (VersionPrincipal = " & iPrincipal & " AND VersionSecundaria > " & iSecundaria & "))")
        Return String.Join(vbLf, cambios.Rows.Cast(Of DataRow).OrderBy(Function(f) CInt(f("VersionPrincipal"))).ThenBy(Function(f) CInt(f("VersionSecundaria"))).Select(Function(f) CStr(f("Texto"))))
    End Function

    Private Function ComoXml(ByVal tabla As DataTable, ByVal sNombre As String) As String
        tabla.TableName = sNombre
        Dim conjunto As New DataSet("NewDataSet")
        conjunto.Tables.Add(tabla)
        Using escritor As New StringWriter
            conjunto.WriteXml(escritor, XmlWriteMode.WriteSchema)
            Return escritor.ToString()
        End Using
    End Function

End Module
