Imports System.Reflection
Imports System.Threading
Imports Actualizacion

''' <summary>
''' Arranca el actualizador como su ejecutable (My.MyApplication.Main, con sus argumentos) en un
''' hilo STA, y deja leer y usar su ventana desde la prueba.
''' </summary>
Friend Class Programa
    Implements IDisposable

    Public Shared ReadOnly Carpeta As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "/"
    ' Datos de prueba que crea stubs/arranca.sh.
    Public Const sDatos As String = "/srv/actualizacion"
    Public ReadOnly Formulario As ActualizacionForm
    ' Mono guarda en un campo Shared el control por el que WindowsFormsSynchronizationContext
    ' envía al hilo de la interfaz: todos los arranques van al mismo hilo STA, uno tras otro.
    Private Shared ReadOnly myArranques As New Concurrent.BlockingCollection(Of String())

    Shared Sub New()
        Dim main As MethodInfo = GetType(ActualizacionForm).Assembly.GetType("Actualizacion.My.MyApplication").GetMethod("Main", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        Dim hilo As New Thread(Sub()
                                   For Each args As String() In myArranques.GetConsumingEnumerable()
                                       main.Invoke(Nothing, New Object() {args})
                                   Next
                               End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
    End Sub

    ''' <summary>Arranca el programa con la configuración con que se distribuye.</summary>
    Public Sub New(ParamArray args As String())
        Me.New(True, args)
    End Sub

    Public Sub New(ByVal bConfiguracionNueva As Boolean, ParamArray args As String())
        If bConfiguracionNueva Then File.Copy(Carpeta & "ConfigActualizacion.original", Carpeta & "ConfigActualizacion.xml", True)
        myArranques.Add(args)
        Espera(Function() Ventanas.OfType(Of ActualizacionForm).Any(Function(f) f.Visible))
        Formulario = Ventanas.OfType(Of ActualizacionForm).First()
        ' Mono muestra la ventana antes de Load: se espera a que Load empiece (crea la
        ' configuración) y acabe (devuelve el cursor normal).
        Espera(Function() Campo("myDataSetConfigActualizacion") IsNot Nothing AndAlso Formulario.Cursor Is Cursors.Default)
    End Sub

    Public Shared Function Ventanas() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).ToList()
    End Function

    ''' <summary>Espera a que se cumpla la condición; falla pasado el plazo.</summary>
    Public Shared Sub Espera(ByVal condicion As Func(Of Boolean), Optional ByVal iSegundos As Integer = 60)
        Dim dtLimite As Date = Date.Now.AddSeconds(iSegundos)
        While Not Cumple(condicion)
            If Date.Now > dtLimite Then Throw New TimeoutException("No se cumplió la condición esperada.")
            Thread.Sleep(100)
        End While
    End Sub

    ' Una condición que falla (un archivo a medio escribir, por ejemplo) aún no se cumple.
    Private Shared Function Cumple(ByVal condicion As Func(Of Boolean)) As Boolean
        Try
            Return condicion()
        Catch
            Return False
        End Try
    End Function

    ''' <summary>Ejecuta la función en el hilo de la ventana.</summary>
    Public Function EnVentana(Of T)(ByVal funcion As Func(Of T)) As T
        Return CType(Formulario.Invoke(funcion), T)
    End Function

    ''' <summary>Un control o campo del formulario, por su nombre.</summary>
    Public Function Campo(ByVal sNombre As String) As Object
        ' Los campos WithEvents se leen por su propiedad.
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim propiedad As PropertyInfo = GetType(ActualizacionForm).GetProperty(sNombre, flags)
        If propiedad IsNot Nothing Then Return propiedad.GetValue(Formulario)
        Return GetType(ActualizacionForm).GetField(sNombre, flags).GetValue(Formulario)
    End Function

    Public Function Texto(ByVal sControl As String) As String
        Return EnVentana(Function() CType(Campo(sControl), Control).Text)
    End Function

    Public Sub Pulsa(ByVal sBoton As String)
        Formulario.BeginInvoke(New Action(Sub() CType(Campo(sBoton), Button).PerformClick()))
    End Sub

    Public Function Rejilla() As List(Of DataGridViewRow)
        Return EnVentana(Function() CType(Campo("uxDataGridView"), DataGridView).Rows.Cast(Of DataGridViewRow).ToList())
    End Function

    ''' <summary>Espera el mensaje que contiene el texto, pulsa su botón y devuelve el mensaje entero.</summary>
    Public Shared Function Contesta(ByVal sTexto As String, ByVal sBoton As String) As String
        Dim mensaje As Form = Nothing
        Dim sMensaje As String = Nothing
        Espera(Function()
                   For Each ventana As Form In Ventanas().Where(Function(f) f.GetType().Name = "MessageBoxForm")
                       sMensaje = CStr(ventana.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(ventana))
                       If sMensaje.Contains(sTexto) Then mensaje = ventana
                   Next
                   Return mensaje IsNot Nothing AndAlso mensaje.Visible
               End Function)
        ' Se pulsa hasta que se cierra: una pulsación anterior a ShowDialog se perdería.
        Espera(Function()
                   If Not Ventanas().Contains(mensaje) Then Return True
                   mensaje.BeginInvoke(New Action(Sub() mensaje.Controls.OfType(Of Button).First(Function(b) b.Text = sBoton).PerformClick()))
                   Thread.Sleep(300)
                   Return False
               End Function)
        Return sMensaje
    End Function

    ''' <summary>
    ''' Ejecuta en otro proceso un escenario (Sub Shared de las pruebas, que recibe los argumentos),
    ''' para los caminos que terminan el programa con End. Devuelve el código de salida.
    ''' </summary>
    Public Shared Function EnOtroProceso(ByVal sEscenario As String, ParamArray args As String()) As Integer
        Dim inicio As New ProcessStartInfo("mono", """" & Carpeta & "Actualizacion.Tests.exe"" " & sEscenario & " " & String.Join(" ", args.Select(Function(a) """" & a & """")))
        inicio.UseShellExecute = False
        Using proceso As Process = Process.Start(inicio)
            If Not proceso.WaitForExit(180000) Then proceso.Kill()
            Return proceso.ExitCode
        End Using
    End Function

    ''' <summary>Punto de entrada del otro proceso: "Clase.Escenario" y sus argumentos.</summary>
    Public Shared Sub Main(ByVal args As String())
        Dim partes() As String = args(0).Split("."c)
        GetType(Programa).Assembly.GetType("Actualizacion.Tests." & partes(0)).GetMethod(partes(1)).Invoke(Nothing, New Object() {args.Skip(1).ToArray()})
    End Sub

    ''' <summary>Copia nueva de la carpeta del programa llamador de los datos de prueba.</summary>
    Public Shared Function CreaLlamador() As String
        Dim sCarpeta As String = Path.Combine(Path.GetTempPath(), "llamador-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(sDatos, "llamador"), sCarpeta)
        Return sCarpeta
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Formulario.IsDisposed Then Formulario.Invoke(New Action(AddressOf Formulario.Close))
        Espera(Function() Formulario.IsDisposed AndAlso Not Ventanas.Any())
    End Sub

End Class

''' <summary>El sustituto del servicio de distribución, escuchando en las direcciones dadas.</summary>
Friend Class Servicio
    Implements IDisposable

    Public Const sDireccion1 As String = "http://distribucion.example:8080/"
    Public Const sDireccion2 As String = "http://apps2.example:21400/"
    Private ReadOnly myProceso As Process

    Public Sub New(ParamArray prefijos As String())
        Me.New(Programa.Carpeta & "Datos.xml", prefijos)
    End Sub

    Public Sub New(ByVal sArchivoDatos As String, ByVal prefijos As String())
        Dim inicio As New ProcessStartInfo("mono", """" & Programa.Carpeta & "DistribucionSrv.exe"" """ & sArchivoDatos & """ " & String.Join(" ", prefijos))
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        myProceso = Process.Start(inicio)
        myProceso.StandardOutput.ReadLine()
    End Sub

    ''' <summary>Detiene (-STOP) o reanuda (-CONT) el servicio.</summary>
    Public Sub Senal(ByVal sSenal As String)
        Process.Start("kill", sSenal & " " & myProceso.Id).WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        myProceso.Kill()
        myProceso.WaitForExit()
    End Sub

End Class
