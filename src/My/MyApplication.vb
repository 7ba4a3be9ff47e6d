Namespace My

    ' Arranque de la aplicación: el formulario principal es ActualizacionForm.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Actualizacion.ActualizacionForm
        End Sub

    End Class

End Namespace
