' Sustituto de la biblioteca Recursos del fabricante: descarga e instalación de un módulo.
' El paquete (RAR o ZIP) se descarga por FTP, por HTTP o desde una carpeta local y se
' descomprime en la carpeta de destino; los originales eran autoextraíbles, que aquí no se
' pueden ejecutar, y extraerlos es su efecto.
Imports System.Net
Imports System.Threading
Imports SharpCompress.Archives
Imports SharpCompress.Common

Namespace Recursos.Comun.Actualizacion

    Public Class ActualizadorAsync

        Public Enum TipoDescarga
            Principal
            CarpetaLocal
            Actualizacion
            Ftp
        End Enum

        Public Property Servidor As String = String.Empty
        Public Property Usuario As String = String.Empty
        Public Property Contrasena As String = String.Empty
        Public Property DireccionHttp As String = String.Empty
        Public Property Archivo As String = String.Empty
        Public Property ArchivoDestino As String = String.Empty
        Public Property Tipo As TipoDescarga
        Public Property CarpetaLocal As String = String.Empty
        Public Property CarpetasLocales As String()
        Public Property CopiaACarpetasLocales As Boolean
        Public Property RutaDescarga As String = String.Empty
        Public Property ExtraerArchivo As Boolean = True
        Public Property EliminarArchivoDespuesEjecutar As Boolean
        Public Property AbrirArchivoAlFinalizar As Boolean = True
        Public Property TamañoDescarga As Long
        Public Property NombreProceso As String = String.Empty

        Public ReadOnly Property BytesRecibidos As Long
        Public ReadOnly Property EstaFinalizado As Boolean
        Public ReadOnly Property FueCancelado As Boolean
        Public ReadOnly Property Excepcion As Exception
        Public ReadOnly Property ErrorTexto As String = String.Empty

        Public Event InicioDescarga(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ProgresoRealizado(ByVal sender As Object, ByVal e As EventArgs)
        Public Event RealizandoCopiasLocales(ByVal sender As Object, ByVal e As EventArgs)
        Public Event InicioInstalacion(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FinInstalacion(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Finalizado(ByVal sender As Object, ByVal e As EventArgs)
        Public Event [Error](ByVal sender As Object, ByVal e As EventArgs)
        Public Event InicioCancelacion(ByVal sender As Object, ByVal e As EventArgs)
        Public Event FinCancelacion(ByVal sender As Object, ByVal e As EventArgs)

        Private myContexto As SynchronizationContext
        Private bCancelar As Boolean

        ''' <summary>Empieza la descarga e instalación en segundo plano y vuelve enseguida.</summary>
        Public Sub Actualiza()
            myContexto = If(SynchronizationContext.Current, New SynchronizationContext)
            Dim hilo As New Thread(AddressOf Trabaja)
            hilo.IsBackground = True
            hilo.Start()
        End Sub

        Public Sub Cancela()
            bCancelar = True
        End Sub

        ' Los eventos se lanzan en el hilo que llamó a Actualiza, en orden.
        Private Sub Lanza(ByVal evento As Action, Optional ByVal bUltimo As Boolean = False)
            myContexto.Post(Sub(estado)
                                evento()
                                If bUltimo Then _EstaFinalizado = True
                            End Sub, Nothing)
        End Sub

        Private Sub Trabaja()
            Dim sPaquete As String = Path.Combine(RutaDescarga, If(String.IsNullOrEmpty(ArchivoDestino), Archivo, ArchivoDestino))
            Try
                Lanza(Sub() RaiseEvent InicioDescarga(Me, EventArgs.Empty))
                Directory.CreateDirectory(RutaDescarga)
                Using origen As Stream = AbreOrigen(), destino As Stream = File.Create(sPaquete)
                    Dim buffer(65535) As Byte
                    Dim iLeidos As Integer = origen.Read(buffer, 0, buffer.Length)
                    While iLeidos > 0
                        If bCancelar Then Exit While
                        destino.Write(buffer, 0, iLeidos)
                        _BytesRecibidos += iLeidos
                        Lanza(Sub() RaiseEvent ProgresoRealizado(Me, EventArgs.Empty))
                        iLeidos = origen.Read(buffer, 0, buffer.Length)
                    End While
                End Using
                If bCancelar Then
                    Lanza(Sub() RaiseEvent InicioCancelacion(Me, EventArgs.Empty))
                    File.Delete(sPaquete)
                    _FueCancelado = True
                    Lanza(Sub() RaiseEvent FinCancelacion(Me, EventArgs.Empty), True)
                    Exit Sub
                End If

                If CopiaACarpetasLocales AndAlso CarpetasLocales IsNot Nothing Then
                    Lanza(Sub() RaiseEvent RealizandoCopiasLocales(Me, EventArgs.Empty))
                    For Each sCarpeta As String In CarpetasLocales
                        If Not String.IsNullOrEmpty(sCarpeta) AndAlso Not (Tipo = TipoDescarga.CarpetaLocal AndAlso sCarpeta = CarpetaLocal) Then
                            Directory.CreateDirectory(sCarpeta)
                            File.Copy(sPaquete, Path.Combine(sCarpeta, Path.GetFileName(sPaquete)), True)
                        End If
                    Next
                End If

                If AbrirArchivoAlFinalizar Then
                    Lanza(Sub() RaiseEvent InicioInstalacion(Me, EventArgs.Empty))
                    CierraProceso()
                    Using paquete As IArchive = ArchiveFactory.Open(sPaquete)
                        For Each entrada As IArchiveEntry In paquete.Entries
                            If Not entrada.IsDirectory Then entrada.WriteToDirectory(RutaDescarga, New ExtractionOptions With {.ExtractFullPath = True, .Overwrite = True})
                        Next
                    End Using
                    If EliminarArchivoDespuesEjecutar Then File.Delete(sPaquete)
                    Lanza(Sub() RaiseEvent FinInstalacion(Me, EventArgs.Empty))
                End If
                Lanza(Sub() RaiseEvent Finalizado(Me, EventArgs.Empty), True)
            Catch ex As Exception
                _Excepcion = ex
                _ErrorTexto = ex.Message
                Lanza(Sub() RaiseEvent [Error](Me, EventArgs.Empty), True)
            End Try
        End Sub

        Private Function AbreOrigen() As Stream
            If Tipo = TipoDescarga.CarpetaLocal Then
                Return File.OpenRead(Path.Combine(CarpetaLocal, Archivo))
            End If
            Dim peticion As WebRequest
            If String.IsNullOrEmpty(DireccionHttp) Then
                peticion = WebRequest.Create("ftp://" & Servidor & "/" & Archivo)
                peticion.Credentials = New NetworkCredential(Usuario, Contrasena)
            Else
                peticion = WebRequest.Create(DireccionHttp.TrimEnd("/"c) & "/" & Archivo)
            End If
            Return peticion.GetResponse().GetResponseStream()
        End Function

        ' El proceso del módulo principal se cierra para poder sustituir sus archivos.
        Private Sub CierraProceso()
            If String.IsNullOrEmpty(NombreProceso) Then Exit Sub
            For Each proceso As Process In Process.GetProcessesByName(NombreProceso)
                If WindowsAPI.IsCurrentUserProcessWMI(proceso) Then proceso.Kill()
            Next
        End Sub

    End Class

End Namespace
