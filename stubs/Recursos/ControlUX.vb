' Sustituto de la biblioteca Recursos del fabricante: formulario base y utilidades de rejillas.
Namespace Recursos.Comun.ControlUX

    Public Class GalvaraForm
        Inherits Form
    End Class

    ''' <summary>
    ''' Iconos de los botones. El arte original no está disponible: cada nombre da una imagen en
    ''' blanco de 16 x 16.
    ''' </summary>
    Public Class RecursosGraficos
        Inherits Resources.ResourceManager

        Public Overrides Function GetObject(ByVal name As String) As Object
            Return New Bitmap(16, 16)
        End Function
    End Class

    Public Module ControlUXModulo

        ''' <summary>Enlaza la tabla con la rejilla, usando las columnas definidas en ella.</summary>
        Public Sub CargaGrid(ByVal tabla As DataTable, ByVal rejilla As DataGridView)
            rejilla.AutoGenerateColumns = False
            rejilla.ClearSelection()
            rejilla.DataSource = tabla
        End Sub

        ''' <summary>Pone en cada botón la imagen cuyo nombre lleva en su Tag.</summary>
        Public Sub CargaIconos(ByVal contenedor As Control)
            For Each control As Control In contenedor.Controls
                If TypeOf control Is ButtonBase AndAlso Not String.IsNullOrEmpty(TryCast(control.Tag, String)) Then
                    CType(control, ButtonBase).Image = CType(Declaraciones.GLOBAL_ResourceManager.GetObject(CStr(control.Tag)), Image)
                End If
                CargaIconos(control)
            Next
        End Sub

        Public Function CogeRegistroActual(ByVal rejilla As DataGridView) As DataRow
            If rejilla.CurrentRow Is Nothing Then Return Nothing
            Dim vista As DataRowView = TryCast(rejilla.CurrentRow.DataBoundItem, DataRowView)
            If vista Is Nothing Then Return Nothing
            Return vista.Row
        End Function

        ''' <summary>Filas de datos seleccionadas, en el orden en que se seleccionaron.</summary>
        Public Function CogeListaRegistrosSeleccionados(ByVal rejilla As DataGridView) As List(Of DataRow)
            Dim lista As New List(Of DataRow)
            ' SelectedRows da primero la última fila seleccionada.
            For i As Integer = rejilla.SelectedRows.Count - 1 To 0 Step -1
                Dim vista As DataRowView = TryCast(rejilla.SelectedRows(i).DataBoundItem, DataRowView)
                If vista IsNot Nothing Then lista.Add(vista.Row)
            Next
            Return lista
        End Function

    End Module

End Namespace
