''' <summary>
''' Shows a looping progress bar: uxTimer, started on load, advances iContador each tick, and Cierra
''' lets other code close the form.
''' </summary>
Public Class SplashForm

    Dim iContador As Integer

    Private Sub SplashForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            uxTimer.Start()
        Catch
        End Try
    End Sub

    Private Sub uxTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxTimer.Tick
        iContador = iContador + 1
        ' The counter goes 1 through 100, then back to 0, so the bar repeatedly fills and empties.
        If iContador > 100 Then
            iContador = 0
        End If
        uxProgressBar.Style = ProgressBarStyle.Blocks
        uxProgressBar.Value = iContador
        Me.PerformLayout()
    End Sub
    Public Sub Cierra()
        Me.Close()
    End Sub
End Class
