Public Class frmNotas
    ' El alumno cuyos datos se han cargado
    Private alumno As DataRow

    ' Al cargar el formulario se enlazan los datos
    Private Sub frmNotas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call EnlazarADatos()
    End Sub


    ' Enlazar los controles con los datos
    Private Sub EnlazarADatos()
        ' Asociar el combo con la tabla Asignaturas
        cmbAsignaturas.DataSource = ds.Tables("Asignaturas")
        ' Establecer el campo a mostrar en el combo
        cmbAsignaturas.DisplayMember = "Denominacion"
        ' Establecer el valor realmente almacenado
        cmbAsignaturas.ValueMember = "Codigo"
        ' Asociar el resto de controles con sus datos
        txtCodigo.DataBindings.Add(New Binding("Text", ds.Tables("Asignaturas"), "Codigo"))
        ' These bindings use the same table as the combo, so they follow its current row.
        ' txtCodigo therefore always holds the selected subject's code, which the Notas filters
        ' below rely on.
        txtTitulacion.DataBindings.Add(New Binding("Text", ds.Tables("Asignaturas"), "Titulacion"))
        txtTipo.DataBindings.Add(New Binding("Text", ds.Tables("Asignaturas"), "Tipo"))
        txtCaracter.DataBindings.Add(New Binding("Text", ds.Tables("Asignaturas"), "Caracter"))
        txtCreditos.DataBindings.Add(New Binding("Text", ds.Tables("Asignaturas"), "Creditos"))
    End Sub

    ''' <summary>
    ''' A failed search resets alumno to Nothing, which blocks adding grades until a student is
    ''' found again.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        ' Se utiliza el método Find de la tabla Alumnos
        ' Find busca en la clave primaria de la tabla Alumnos
        ' La clave primaria es Expediente, por lo tanto la busqueda 
        ' se realiza por ese campo.
        ' Le pasamos el valor a buscar (el valor introducido en el textbox
        ' que contiene el expediente)
        ' Encontrar un alumno a partir de su expediente y si lo encuentra 
        ' asignar en la variable el alumno al registro encontrado.
        alumno = ds.Tables("Alumnos").Rows.Find(txtExpediente.Text)
        ' Compruebo si se ha encontrado el alumno.
        ' Si no lo ha encontrado se informa con un mensaje y se 
        ' sitúa el cursor en el campo de búsqueda y selecciona todo el texto
        If alumno Is Nothing Then
            MessageBox.Show("No se ha encontrado al alumno", Me.Text, MessageBoxButtons.OK)
            ' Para buscar otro expediente, seleccionar el texto del expediente
            ' y poner el cursor dentro, por comodidad al  usuario.
            txtExpediente.Focus()
            txtExpediente.SelectAll()
        Else
            ' Si lo ha encontrado se muestran los datos en los controles.
            txtApellidos.Text = alumno("Apellidos")
            txtNombre.Text = alumno("Nombre")
        End If
    End Sub


    ''' <summary>
    ''' Checks run in a fixed order: student, numeric grade, range, already passed, same date, later
    ''' date. The first failing check shows its message and stops without saving.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' If the subject has no previous grades, this keeps the default minimum Date, so the later
        ' date check passes for any picked date.
        Dim fechaMayor As Date
        Dim coincidentes As DataRow()
        Dim unCoincidente As DataRow
        Dim nuevo As DataRow

        ' Antes de insertar un registro se debe comprobar si existe el alumno
        If alumno Is Nothing Then
            MessageBox.Show("Antes de añadir una nota hay que buscar un alumno", Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Antes de insertar el registro se deben verificar las reglas de negocio
        ' La nota debe ser un valor numérico comprendido entre 0 y 10
        ' Si la nota no es un valor numérico se muestra un error
        If Not IsNumeric(txtNota.Text) Then
            MessageBox.Show("La nota debe ser un valor numérico", Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Si la nota no está acotada se muestra un error
        If (CDbl(txtNota.Text) < 0) Or (CDbl(txtNota.Text) > 10) Then
            ' Both limits are inclusive: 0 and 10 pass, 10.5 fails. IsNumeric and CDbl follow the
            ' current culture's decimal separator.
            MessageBox.Show("La nota debe estar entre 0 y 10", Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Compruebo que la asignatura no esté ya aprobada.
        ' La nota se inserta cuando no hay ninguna anterior con un valor mayor o igual a 5, 
        ' Se buscan las anteriores y se recorren todas para comprobar si alguna 
        ' es mayor o igual a cinco.
        ' Se buscan todas las notas anteriores de una asignatura.
        coincidentes = ds.Tables("Notas").Select("Expediente ='" & alumno("Expediente").Replace("'", "''") & _
        "' AND CodigoAsignatura = '" & txtCodigo.Text.Replace("'", "''") & "'", "Fecha")
        If coincidentes.Length <> 0 Then
            ' Si las hay se comprueba cuál es la más reciente.
            ' Se buscan todas las coincidentes recorriéndolas una a una.
            ' Se almacena solo la más reciente.
            ' La última de ellas es más reciente que las anteriores.
            ' Las coincidentes estan ordenadas por fecha.
            unCoincidente = Nothing
            ' The empty loop is intended. In VB the loop variable keeps its last value after the
            ' loop, and the rows are sorted by Fecha ascending, so unCoincidente ends up as the
            ' most recent grade. Adding an Exit For would pick an older grade instead.
            For Each unCoincidente In coincidentes
            Next
            ' Si existía una nota anterior y va aprobada, se terminó.
            If unCoincidente("Nota") >= 5 Then
                ' Five is the pass mark here, the same threshold used for adding credits.
                MessageBox.Show("La asignatura ya está aprobada", Me.Text, _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            ' La anterior está suspensa, se conserva la fecha para hacer las
            ' comprobaciones de fecha de la nota que se va a insertar.
            ' Si tenía una anterior y está suspensa
            ' la fecha de exámen debe ser posterior.
            ' Aunque es muy extraño que haya dos actas con la misma fecha 
            ' debe contemplarse la posibilidad.
            fechaMayor = CDate(unCoincidente("Fecha"))
        End If
        ' Se verifica que no se esté introduciendo una nota para la misma asignatura
        ' en la misma fecha.
        ' El sistema no debe permitir esto porque no tendría sentido.
        ' Para ello se buscan las notas de un alumno en una fecha concreta 
        ' para una asignatura.
        ' Primero se comprueba que no esté introducida esa misma nota.
        ' Ya que el alumno no puede afrontar dos veces la misma asignatura 
        ' el mismo día.
        If ds.Tables("Notas").Select("Expediente ='" & alumno("Expediente").Replace("'", "''") & _
        "' AND CodigoAsignatura = '" & txtCodigo.Text.Replace("'", "''") & _
        "' AND Fecha =#" & dtpFecha.Value.Month & "/" & dtpFecha.Value.Day & "/" & dtpFecha.Value.Year & "#").Length <> 0 Then
            ' Equality on Fecha only matches because new rows store the date without time. The
            ' #month/day/year# literal order is what DataTable expressions expect, whatever the
            ' locale.
            MessageBox.Show("Esa nota ya ha sido introducida", Me.Text, _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Si tenía una anterior y está suspensa, la fecha de exámen debe ser posterior.
        If dtpFecha.Value.Date <= fechaMayor Then
            ' The date must be strictly later. For example, if the last failed attempt is on 15
            ' June, both 15 June and earlier dates are rejected.
            MessageBox.Show("La fecha del acta debe ser mayor que la fecha de la última nota", Me.Text, _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' Se crea el nuevo registro.
        nuevo = ds.Tables("Notas").NewRow
        ' Se inicializan los campos
        nuevo("Expediente") = alumno("Expediente")
        nuevo("CodigoAsignatura") = txtCodigo.Text
        ' Storing only the date keeps the same-date filter and the later-than check consistent.
        ' Time of day from the picker would break the equality match.
        nuevo("Fecha") = dtpFecha.Value.Date
        nuevo("Nota") = txtNota.Text
        ' Se añade la fila a la tabla
        ds.Tables("Notas").Rows.Add(nuevo)
        ' Se efectúa la actualización en la base de datos
        daNotas.Update(ds, "Notas")
        ' Al aprobar se acumulan los créditos de la asignatura como créditos superados, 
        ' sumándose al total de créditos del alumno.
        ' Si se aprobó acumular créditos.
        If CDbl(txtNota.Text) >= 5 Then
            ' Al alumno se le suman los créditos de la asignatura a su total
            ' de créditos superados.
            ' Se actualiza la tabla 
            alumno("TotalCreditos") += txtCreditos.Text
            ' This is reached only for a new pass. Because an already passed subject is rejected
            ' earlier, a subject's credits are added at most once.
            daAlumnos.Update(ds, "Alumnos")
        End If
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
End Class
