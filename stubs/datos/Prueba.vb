' Programa llamador de prueba: anota cada arranque en Prueba.log, junto a él; con /espera sigue
' abierto diez minutos.
Module Prueba
    Sub Main(ByVal args As String())
        Dim sCarpeta As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        System.IO.File.AppendAllText(System.IO.Path.Combine(sCarpeta, "Prueba.log"), "ejecutado " & String.Join(" ", args) & ControlChars.Lf)
        If System.Array.IndexOf(args, "/espera") >= 0 Then System.Threading.Thread.Sleep(600000)
    End Sub
End Module
