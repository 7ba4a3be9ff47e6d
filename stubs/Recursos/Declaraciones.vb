' Sustituto de la biblioteca Recursos del fabricante: variables globales de la aplicación.
Namespace Recursos

    Public Module Declaraciones

        Public GLOBAL_Ruta As String = String.Empty
        Public GLOBAL_ResourceManager As Resources.ResourceManager = New Comun.ControlUX.RecursosGraficos()
        Public GLOBAL_Conexion As Comun.Conexion.ConexionSQL
        Public GLOBAL_VersionPrincipal As Integer
        Public GLOBAL_VersionSecundaria As Integer

    End Module

End Namespace
