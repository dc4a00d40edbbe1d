Public Class frmNuevoAlumno

    ''' <summary>
    ''' The record number is checked first; a bad one has already shown its message and nothing is
    ''' saved. A number that is already there is refused by the table's primary key.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim nuevo As DataRow

        If Not EsExpedienteVálido(txtExpediente.Text) Then
            Exit Sub
        End If
        ' Se crea el nuevo registro, todavía sin créditos superados.
        nuevo = ds.Tables("Alumnos").NewRow
        nuevo("Expediente") = txtExpediente.Text
        nuevo("Apellidos") = txtApellidos.Text
        nuevo("Nombre") = txtNombre.Text
        nuevo("TotalCreditos") = 0
        ' Se añade la fila a la tabla; la clave primaria rechaza un expediente repetido.
        Try
            ds.Tables("Alumnos").Rows.Add(nuevo)
        Catch ex As ConstraintException
            MessageBox.Show("Ya existe un alumno con ese expediente", Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End Try
        ' Se efectúa la actualización en la base de datos
        daAlumnos.Update(ds, "Alumnos")
        ' Se dejan los campos vacíos para el siguiente alumno.
        txtExpediente.Clear()
        txtApellidos.Clear()
        txtNombre.Clear()
        txtExpediente.Focus()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
