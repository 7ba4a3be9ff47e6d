' Sustituto de la biblioteca Recursos del fabricante: registro de errores.
Namespace Recursos.Comun.ControlErrores

    Public Module ControlErroresModulo

        ''' <summary>Añade el error al registro Errores.log de la carpeta del programa.</summary>
        Public Sub Log(ByVal ex As Exception, ByVal formulario As Form)
            Dim sCarpeta As String = Declaraciones.GLOBAL_Ruta
            If String.IsNullOrEmpty(sCarpeta) Then sCarpeta = Path.GetTempPath()
            Dim sTexto As String = Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & " [" & If(formulario Is Nothing, "", formulario.Name) & "] " & ex.ToString() & Environment.NewLine
            Console.Error.Write(sTexto)
            File.AppendAllText(Path.Combine(sCarpeta, "Errores.log"), sTexto)
        End Sub

    End Module

End Namespace
