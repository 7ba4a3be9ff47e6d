' Sustituto de la biblioteca Recursos del fabricante: datos de un módulo instalado.
Imports System.Net

Namespace Recursos.Comun.Actualizacion

    Public Enum NecesitaActualizar
        No
        Obligatoria
        Opcional
        Si
        ' La vista simplificada nombra así las actualizaciones obligatorias y opcionales.
        Actualizable = Obligatoria
        Dudoso = Opcional
    End Enum

    Public Class ModuloInfo

        Public ReadOnly Property EstaInstalado As Boolean
        Public ReadOnly Property FileInfo As FileInfo
        Public ReadOnly Property FileVersionInfo As FileVersionInfo
        Public Property EsTipoListados As Boolean
        Public Property NombreRAR As String
        Public Property EsPrincipal As Boolean
        Public Property VersionPrincipalListados As Integer
        Public Property VersionSecundariaListados As Integer
        Public Property NecesitaActualizar As NecesitaActualizar
        Public Property TamañoDescarga As Long

        Public Sub New(ByVal sRutaArchivo As String)
            FileInfo = New FileInfo(sRutaArchivo)
            EstaInstalado = FileInfo.Exists
            If EstaInstalado Then FileVersionInfo = FileVersionInfo.GetVersionInfo(FileInfo.FullName)
        End Sub

    End Class

    Public Module ActualizacionModulo

        ''' <summary>Tamaño en bytes de un archivo del servidor FTP (ftp://usuario:clave@servidor/archivo).</summary>
        Public Function CogeTamanoArchivo(ByVal sDireccion As String) As Long
            Dim direccion As New Uri(sDireccion)
            Dim peticion As FtpWebRequest = CType(WebRequest.Create(direccion.GetLeftPart(UriPartial.Path)), FtpWebRequest)
            peticion.Method = WebRequestMethods.Ftp.GetFileSize
            peticion.Credentials = CogeCredenciales(direccion.UserInfo)
            Using respuesta As FtpWebResponse = CType(peticion.GetResponse(), FtpWebResponse)
                Return respuesta.ContentLength
            End Using
        End Function

        Friend Function CogeCredenciales(ByVal sUsuarioClave As String) As NetworkCredential
            Dim partes() As String = sUsuarioClave.Split(New Char() {":"c}, 2)
            Return New NetworkCredential(Uri.UnescapeDataString(partes(0)), If(partes.Length > 1, Uri.UnescapeDataString(partes(1)), String.Empty))
        End Function

    End Module

End Namespace
