' Sustituto de la biblioteca Recursos del fabricante: conexión a la base de datos.
' SQL Server no está disponible aquí: la conexión se hace a MariaDB con MySqlConnector.
Namespace Recursos.Comun.Conexion

    Public Class ConexionSQL

        Public Property Usuario As String
        Public Property Contrasena As String
        Public Property CadenaConexion As String

        Public Sub Configurar(ByVal sServidor As String, ByVal sBaseDatos As String)
            Dim constructor As New MySqlConnector.MySqlConnectionStringBuilder
            constructor.Server = sServidor
            constructor.Database = sBaseDatos
            constructor.UserID = Usuario
            constructor.Password = Contrasena
            CadenaConexion = constructor.ConnectionString
        End Sub

    End Class

End Namespace
