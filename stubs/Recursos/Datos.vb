' Sustituto de la biblioteca Recursos del fabricante: llamadas a procedimientos almacenados.
' SQL Server no está disponible aquí: se llama a MariaDB con MySqlConnector.
Imports MySqlConnector

Namespace Recursos.Comun.Datos

    Public Class GestorParametros

        Private ReadOnly myParametros As New List(Of MySqlParameter)

        Public Sub Add(ByVal sNombre As String, ByVal valor As Object)
            myParametros.Add(New MySqlParameter(sNombre, valor))
        End Sub

        Public Sub Add(ByVal sNombre As String, ByVal valor As Object, ByVal tipo As SqlDbType, ByVal iTamano As Integer, ByVal direccion As ParameterDirection)
            Dim parametro As New MySqlParameter(sNombre, CType([Enum].Parse(GetType(MySqlDbType), tipo.ToString()), MySqlDbType), iTamano)
            parametro.Value = valor
            parametro.Direction = direccion
            myParametros.Add(parametro)
        End Sub

        Default Public ReadOnly Property Item(ByVal sNombre As String) As MySqlParameter
            Get
                Return myParametros.Find(Function(p) p.ParameterName = sNombre)
            End Get
        End Property

        Friend ReadOnly Property Lista As List(Of MySqlParameter)
            Get
                Return myParametros
            End Get
        End Property

    End Class

    Public Module DatosModulo

        Private Function CreaComando(ByVal conexion As MySqlConnection, ByVal sProcedimiento As String) As MySqlCommand
            Dim comando As New MySqlCommand(sProcedimiento, conexion)
            comando.CommandType = CommandType.StoredProcedure
            Return comando
        End Function

        Public Function [Select](ByVal sProcedimiento As String) As DataTable
            Using conexion As New MySqlConnection(Declaraciones.GLOBAL_Conexion.CadenaConexion)
                Dim tabla As New DataTable
                Using adaptador As New MySqlDataAdapter(CreaComando(conexion, sProcedimiento))
                    adaptador.Fill(tabla)
                End Using
                Return tabla
            End Using
        End Function

        Public Sub Execute(ByVal sProcedimiento As String, ByVal parametros As GestorParametros)
            Using conexion As New MySqlConnection(Declaraciones.GLOBAL_Conexion.CadenaConexion)
                conexion.Open()
                Dim comando As MySqlCommand = CreaComando(conexion, sProcedimiento)
                comando.Parameters.AddRange(parametros.Lista.ToArray())
                comando.ExecuteNonQuery()
            End Using
        End Sub

        Public Function IsNullOrNothing(ByVal valor As Object, ByVal porDefecto As Object) As Object
            If valor Is Nothing OrElse IsDBNull(valor) Then Return porDefecto
            Return valor
        End Function

    End Module

End Namespace

Namespace RecursosAc.ComunAC

    Public NotInheritable Class Datos

        ''' <summary>Módulos de la aplicación, tal como los da el servicio de distribución.</summary>
        Public Shared Function CargaModulos() As DataTable
            Return Recursos.Comun.Datos.Select("up_ac_Modulos_Select")
        End Function

    End Class

End Namespace
