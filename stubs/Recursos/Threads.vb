' Sustituto de la biblioteca Recursos del fabricante: tareas en segundo plano.
Imports System.Threading

Namespace Recursos.Comun.Threads

    Public Delegate Sub TareaBasica()

    ''' <summary>
    ''' Ejecuta una tarea en un hilo aparte. FinTarea se lanza en el hilo que creó el objeto.
    ''' </summary>
    Public Class ThreadBasico

        Private ReadOnly myTarea As TareaBasica
        Private ReadOnly myContexto As SynchronizationContext

        Public Event FinTarea(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New(ByVal tarea As TareaBasica)
            myTarea = tarea
            myContexto = SynchronizationContext.Current
        End Sub

        Public Sub Ejecuta()
            Dim hilo As New Thread(AddressOf Ejecutar)
            hilo.IsBackground = True
            hilo.SetApartmentState(ApartmentState.STA)
            hilo.Start()
        End Sub

        Private Sub Ejecutar()
            myTarea.Invoke()
            If myContexto Is Nothing Then
                RaiseEvent FinTarea(Me, EventArgs.Empty)
            Else
                myContexto.Post(Sub(estado) RaiseEvent FinTarea(Me, EventArgs.Empty), Nothing)
            End If
        End Sub

    End Class

End Namespace
