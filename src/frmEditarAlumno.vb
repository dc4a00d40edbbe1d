Public Class frmEditarAlumno
    ' El alumno de la fila actual de la rejilla de búsqueda
    Private alumno As DataRow

    ''' <summary>
    ''' The caller hands nothing over: the student is the current row of the grid in the search
    ''' window that the menu opens, bound to the default view of Alumnos.
    ''' </summary>
    Private Sub frmEditarAlumno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        alumno = CType(frmBuscarAlumnos.DataGridViewAlumnos.CurrentRow.DataBoundItem, DataRowView).Row
        txtExpediente.Text = alumno("Expediente")
        txtApellidos.Text = alumno("Apellidos")
        txtNombre.Text = alumno("Nombre")
        txtTotalCreditos.Text = alumno("TotalCreditos")
    End Sub

    ' Se guardan los cambios en la tabla y en la base de datos; la rejilla
    ' los muestra porque está enlazada a la misma tabla.
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        alumno("Apellidos") = txtApellidos.Text
        alumno("Nombre") = txtNombre.Text
        daAlumnos.Update(ds, "Alumnos")
        Me.Close()
    End Sub
End Class
