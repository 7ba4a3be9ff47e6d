''' <summary>
''' Closes itself after a countdown: loading starts a one-second timer, and each tick counts
''' iContador down from 45.
''' </summary>
Public Class AvisoForm

    Private iContador As Integer = 45
    Private WithEvents myTimer As Timer

    Private Sub AvisoForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        myTimer = New System.Windows.Forms.Timer()
        myTimer.Interval = 1000
        myTimer.Enabled = True
    End Sub

    Private Sub myTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles myTimer.Tick
        ' The check runs before the decrement, so zero is seen on the 46th tick, about 46 seconds
        ' after load.
        If iContador = 0 Then
            myTimer.Enabled = False
            Me.Close()
        End If
        iContador = iContador - 1
    End Sub

End Class
