' Sustituto de la biblioteca Recursos del fabricante: consultas al sistema.
Namespace Recursos.Comun

    Public NotInheritable Class WindowsAPI

        ''' <summary>
        ''' Cierto si el proceso es del usuario actual. Aquí no hay WMI: se compara el Uid que da
        ''' /proc para el proceso y para este programa.
        ''' </summary>
        Public Shared Function IsCurrentUserProcessWMI(ByVal proceso As Process) As Boolean
            Return CogeUid(proceso.Id.ToString()) = CogeUid("self")
        End Function

        Private Shared Function CogeUid(ByVal sProceso As String) As String
            For Each sLinea As String In File.ReadAllLines("/proc/" & sProceso & "/status")
                If sLinea.StartsWith("Uid:") Then Return sLinea.Split(New Char() {ControlChars.Tab, " "c}, StringSplitOptions.RemoveEmptyEntries)(1)
            Next
            Return String.Empty
        End Function

        Public Shared Function CogerRutaArchivosPrograma() As String
            Return Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        End Function

    End Class

End Namespace
