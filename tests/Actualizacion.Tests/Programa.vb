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
    Private ReadOnly myHilo As Thread

    Shared Sub New()
        File.Copy(Carpeta & "ConfigActualizacion.xml", Carpeta & "ConfigActualizacion.original", True)
    End Sub

    ''' <summary>Arranca el programa con la configuración con que se distribuye.</summary>
    Public Sub New(ParamArray args As String())
        Me.New(True, args)
    End Sub

    Public Sub New(ByVal bConfiguracionNueva As Boolean, ParamArray args As String())
        If bConfiguracionNueva Then File.Copy(Carpeta & "ConfigActualizacion.original", Carpeta & "ConfigActualizacion.xml", True)
        Dim main As MethodInfo = GetType(ActualizacionForm).Assembly.GetType("Actualizacion.My.MyApplication").GetMethod("Main", BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        myHilo = New Thread(Sub() main.Invoke(Nothing, New Object() {args}))
        myHilo.SetApartmentState(ApartmentState.STA)
        myHilo.IsBackground = True
        myHilo.Start()
        Espera(Function() Ventanas.OfType(Of ActualizacionForm).Any(Function(f) f.Visible))
        Formulario = Ventanas.OfType(Of ActualizacionForm).First()
    End Sub

    Public Shared Function Ventanas() As List(Of Form)
        Return Application.OpenForms.Cast(Of Form).ToList()
    End Function

    ''' <summary>Espera a que se cumpla la condición; falla pasado el plazo.</summary>
    Public Shared Sub Espera(ByVal condicion As Func(Of Boolean), Optional ByVal iSegundos As Integer = 60)
        Dim dtLimite As Date = Date.Now.AddSeconds(iSegundos)
        While Not condicion()
            If Date.Now > dtLimite Then Throw New TimeoutException("No se cumplió la condición esperada.")
            Thread.Sleep(100)
        End While
    End Sub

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

    ''' <summary>Copia nueva de la carpeta del programa llamador de los datos de prueba.</summary>
    Public Shared Function CreaLlamador() As String
        Dim sCarpeta As String = Path.Combine(Path.GetTempPath(), "llamador-" & Guid.NewGuid().ToString("N"))
        My.Computer.FileSystem.CopyDirectory(Path.Combine(sDatos, "llamador"), sCarpeta)
        Return sCarpeta
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Formulario.IsDisposed Then Formulario.Invoke(New Action(AddressOf Formulario.Close))
        myHilo.Join(10000)
    End Sub

End Class

''' <summary>El sustituto del servicio de distribución, escuchando en las direcciones dadas.</summary>
Friend Class Servicio
    Implements IDisposable

    Public Const sDireccion1 As String = "http://distribucion.example:8080/"
    Public Const sDireccion2 As String = "http://apps2.example:21400/"
    Private ReadOnly myProceso As Process

    Public Sub New(ParamArray prefijos As String())
        Dim inicio As New ProcessStartInfo("mono", """" & Programa.Carpeta & "DistribucionSrv.exe"" """ & Programa.Carpeta & "Datos.xml"" " & String.Join(" ", prefijos))
        inicio.UseShellExecute = False
        inicio.RedirectStandardOutput = True
        myProceso = Process.Start(inicio)
        myProceso.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        myProceso.Kill()
        myProceso.WaitForExit()
    End Sub

End Class
