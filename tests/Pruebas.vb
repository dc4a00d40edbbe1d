''' <summary>
''' Tests that drive the program only through its menus, text boxes and buttons, with Programa as
''' the harness. Each test builds a new Programa first: that creates the database file and the
''' shared DataSet ds before any window opens. The test then opens a child window with Abrir, fills
''' its controls, and presses buttons with Pulsar, which returns the single message the program
''' showed or Nothing. Results are checked in ds, in the grid and, through Consultar, in the
''' database file itself, so each assertion shows what really reached disk.
''' </summary>
Public Class PruebasPrincipal

    <Fact>
    Public Sub AlAbrirseCargaLasTablasYElTítuloSigueALaVentanaActiva()
        Using p As New Programa
            ' frmNuevoAlumno relies on this key, because a repeated Expediente surfaces as a
            ' ConstraintException when the row is added.
            Assert.Equal("Expediente", ds.Tables("Alumnos").PrimaryKey.Single().ColumnName)
            Assert.Equal("Codigo", ds.Tables("Asignaturas").PrimaryKey.Single().ColumnName)
            Assert.Equal("IdNota", ds.Tables("Notas").PrimaryKey.Single().ColumnName)
            ' No test rows are passed here, so these subjects come only from Universidad.sql, in
            ' this order.
            Assert.Equal({"11001", "11002", "21001", "21002"}, ds.Tables("Asignaturas").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("Codigo"))))
            p.Abrir(Of frmNotas)(p.Principal.IntroducirNotasToolStripMenuItem)
            Assert.Equal("Universidad de Quadevia - Introducir notas", p.Principal.Text)
        End Using
    End Sub
End Class

Public Class PruebasNuevoAlumno
    ''' <summary>
    ''' Two-digit current year, e.g. 2026 gives 26, so numbers built below start "26".
    ''' </summary>
    Private ReadOnly año As String = (Now.Year Mod 100).ToString("00")

    <Fact>
    Public Sub GuardaUnAlumnoConExpedienteDelAñoEnCurso()
        Using p As New Programa
            Dim frm = p.Abrir(Of frmNuevoAlumno)(p.Principal.NuevoToolStripMenuItem)
            ' For example "261001", which has the current year and 1 as its third digit.
            frm.txtExpediente.Text = año & "1001"
            frm.txtApellidos.Text = "GARCÍA LÓPEZ"
            frm.txtNombre.Text = "ANA"
            Assert.Null(p.Pulsar(frm.btnAñadir))
            ' frmNuevoAlumno stores 0 credits; the expected "0.0" requires that value to come back
            ' from the column as a real number.
            Assert.Equal("GARCÍA LÓPEZ|ANA|0.0", p.Consultar("SELECT Apellidos || '|' || Nombre || '|' || TotalCreditos FROM Alumnos WHERE Expediente = '" & año & "1001'"))
        End Using
    End Sub

    <Fact>
    Public Sub RechazaExpedientesNoVálidosYRepetidosSinGuardar()
        Using p As New Programa
            Dim frm = p.Abrir(Of frmNuevoAlumno)(p.Principal.NuevoToolStripMenuItem)
            ' Each entry pairs a record number with the message it must produce. "1O01" has the
            ' letter O. The last entry, e.g. "26.001", is six characters and would parse as a
            ' number, yet it must still be refused as not numeric.
            Dim casos = New Dictionary(Of String, String) From {
                {"", "El expediente debe tener 6 digitos"},
                {año & "1O01", "El expediente debe ser numérico"},
                {((Now.Year + 1) Mod 100).ToString("00") & "1001", "Los dos primeros dígitos deben coindidir con los dos últimos dígitos del año actual"},
                {año & "3001", "El tercer dígito debe ser 1 para Escuela o 2 para Facultad"},
                {año & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & "001", "El expediente debe ser numérico"}}
            For Each caso In casos
                frm.txtExpediente.Text = caso.Key
                Assert.Equal(caso.Value, p.Pulsar(frm.btnAñadir))
            Next
            ' None of the refused numbers may leave a row behind.
            Assert.Equal(0L, p.Consultar("SELECT COUNT(*) FROM Alumnos"))

            frm.txtExpediente.Text = año & "2001"
            Assert.Null(p.Pulsar(frm.btnAñadir))
            frm.txtExpediente.Text = año & "2001"
            ' The second try with the same number takes the primary-key path: a message is shown,
            ' nothing is saved, and the window stays open.
            Assert.Equal("Ya existe un alumno con ese expediente", p.Pulsar(frm.btnAñadir))
            Assert.Equal(1L, p.Consultar("SELECT COUNT(*) FROM Alumnos"))
            Assert.False(frm.IsDisposed)
        End Using
    End Sub
End Class

Public Class PruebasBuscarAlumnos
    ''' <summary>
    ''' The quote in O'NEIL and the % in the surname check that search text is matched literally,
    ''' not read as SQL or a LIKE pattern.
    ''' </summary>
    Private Const alumnos As String = "INSERT INTO Alumnos VALUES ('261001', 'GARCÍA', 'ANA', 0), ('261002', 'O''NEIL', 'LUIS', 0), ('262003', '50% PÉREZ', 'EVA', 0);"

    ''' <summary>
    ''' Criterion 0 searches by record number and 1 by part of the surname, as the calls below show.
    ''' </summary>
    Private Function Buscar(ByVal p As Programa, ByVal frm As frmBuscarAlumnos, ByVal criterio As Integer, ByVal texto As String) As String
        frm.ToolStripCmbCriterio.SelectedIndex = criterio
        frm.ToolStripTxtBuscar.Text = texto
        Return p.Pulsar(frm.ToolStripBtnBuscar)
    End Function

    Private Function Encontrados(ByVal frm As frmBuscarAlumnos) As String
        ' Grid order is kept, so the joined text also checks the order of the rows.
        Return String.Join(",", frm.DataGridViewAlumnos.Rows.Cast(Of DataGridViewRow)().Select(Function(f) f.Cells("Expediente").Value))
    End Function

    <Fact>
    Public Sub BuscaPorExpedienteYPorParteDeLosApellidos()
        Using p As New Programa(alumnos)
            Dim frm = p.Abrir(Of frmBuscarAlumnos)(p.Principal.BuscarYEditarDatosToolStripMenuItem)
            Assert.Null(Buscar(p, frm, 0, "261002"))
            Assert.Equal("261002", Encontrados(frm))
            Assert.Null(Buscar(p, frm, 1, "'NEI"))
            Assert.Equal("261002", Encontrados(frm))
            ' Only "50% PÉREZ" matches, so % counts as an ordinary character.
            Assert.Null(Buscar(p, frm, 1, "%"))
            Assert.Equal("262003", Encontrados(frm))
            ' An empty text with criterion 0 lists every student.
            Assert.Null(Buscar(p, frm, 0, ""))
            Assert.Equal("261001,261002,262003", Encontrados(frm))
            Assert.Equal("No hay alumnos que respondan a ese criterio", Buscar(p, frm, 0, "261,002"))
            Assert.Equal("No hay alumnos que respondan a ese criterio", Buscar(p, frm, 1, "RUIZ"))
            Assert.Equal(0, frm.DataGridViewAlumnos.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ElDobleClicEditaAlAlumnoDeLaFilaActual()
        Using p As New Programa(alumnos)
            Dim frm = p.Abrir(Of frmBuscarAlumnos)(p.Principal.BuscarYEditarDatosToolStripMenuItem)
            ' OnDoubleClick is protected, so reflection raises the grid's double-click as the user
            ' would.
            Dim dobleClic As Reflection.MethodInfo = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' This first double-click comes before any search, with no dialog action set.
            dobleClic.Invoke(frm.DataGridViewAlumnos, {EventArgs.Empty})
            Buscar(p, frm, 0, "")
            ' Row 1 of the full list is 261002, the student with the quote in the surname.
            frm.DataGridViewAlumnos.CurrentCell = frm.DataGridViewAlumnos.Rows(1).Cells(0)

            ' Programa's timer hands the next modal window to this action; closing without saving
            ' must leave the file unchanged.
            p.Diálogo = Sub(dlg As frmEditarAlumno)
                            dlg.txtApellidos.Text = "OTRO"
                            dlg.btnCerrar.PerformClick()
                        End Sub
            dobleClic.Invoke(frm.DataGridViewAlumnos, {EventArgs.Empty})
            Assert.Equal("O'NEIL", p.Consultar("SELECT Apellidos FROM Alumnos WHERE Expediente = '261002'"))

            ' Saving writes through the adapter, and the grid shows the change because it is bound
            ' to the same table.
            p.Diálogo = Sub(dlg As frmEditarAlumno)
                            Assert.Equal("261002", dlg.txtExpediente.Text)
                            dlg.txtApellidos.Text = "O'NEIL RUIZ"
                            dlg.btnGuardar.PerformClick()
                        End Sub
            dobleClic.Invoke(frm.DataGridViewAlumnos, {EventArgs.Empty})
            Assert.Equal("O'NEIL RUIZ", p.Consultar("SELECT Apellidos FROM Alumnos WHERE Expediente = '261002'"))
            Assert.Equal("O'NEIL RUIZ", frm.DataGridViewAlumnos.Rows(1).Cells("Apellidos").Value)
        End Using
    End Sub
End Class

Public Class PruebasNotas
    Private Const alumno As String = "INSERT INTO Alumnos VALUES ('261001', 'GARCÍA', 'ANA', 0);"

    ''' <summary>
    ''' Sets subject, date and grade, then presses Añadir and returns the message, if any.
    ''' </summary>
    Private Function Añadir(ByVal p As Programa, ByVal frm As frmNotas, ByVal asignatura As String, ByVal fecha As Date, ByVal nota As String) As String
        frm.cmbAsignaturas.SelectedValue = asignatura
        frm.dtpFecha.Value = fecha
        frm.txtNota.Text = nota
        Return p.Pulsar(frm.btnAñadir)
    End Function

    <Fact>
    Public Sub UnAprobadoGuardaLaNotaYSumaLosCréditosUnaVez()
        Using p As New Programa(alumno)
            Dim frm = p.Abrir(Of frmNotas)(p.Principal.IntroducirNotasToolStripMenuItem)
            frm.txtExpediente.Text = "261001"
            Assert.Null(p.Pulsar(frm.btnBuscar))
            Assert.Equal("GARCÍA", frm.txtApellidos.Text)
            frm.txtExpediente.Text = "269999"

            ' A 3 is a fail, so it stores a grade but adds no credits.
            Assert.Null(Añadir(p, frm, "11002", #6/15/2026#, "3"))
            Assert.Equal(0.0, p.Consultar("SELECT TotalCreditos FROM Alumnos"))
            ' Passing 11002 adds 6 credits; a later grade for the same subject would not add them
            ' again.
            Assert.Null(Añadir(p, frm, "11002", #9/1/2026#, "7"))
            Assert.Equal(2L, p.Consultar("SELECT COUNT(DISTINCT IdNota) FROM Notas WHERE CodigoAsignatura = '11002'"))
            Assert.Equal(6.0, p.Consultar("SELECT TotalCreditos FROM Alumnos"))
            ' Passing 11001 adds 9 more: 6 + 9 = 15.
            Assert.Null(Añadir(p, frm, "11001", #9/1/2026#, "5"))
            Assert.Equal(15.0, p.Consultar("SELECT TotalCreditos FROM Alumnos"))
            Assert.Equal(3L, p.Consultar("SELECT COUNT(*) FROM Notas WHERE Expediente = '261001'"))
        End Using
    End Sub

    <Fact>
    Public Sub LasComprobacionesDetienenSinGuardar()
        ' Preloaded: a failed 4 in 11001 and a passed 6 in 11002, both dated 15 June 2026.
        Using p As New Programa(alumno & "INSERT INTO Notas (Expediente, CodigoAsignatura, Fecha, Nota) VALUES " &
                                "('261001', '11001', '2026-06-15 00:00:00', 4), ('261001', '11002', '2026-06-15 00:00:00', 6);")
            Dim frm = p.Abrir(Of frmNotas)(p.Principal.IntroducirNotasToolStripMenuItem)
            frm.txtExpediente.Text = "269999"
            Assert.Equal("No se ha encontrado al alumno", p.Pulsar(frm.btnBuscar))
            ' Adding is refused until a search has found a student.
            Assert.Equal("Antes de añadir una nota hay que buscar un alumno", Añadir(p, frm, "11001", #9/1/2026#, "7"))
            frm.txtExpediente.Text = "261001"
            p.Pulsar(frm.btnBuscar)
            Assert.Equal("La nota debe ser un valor numérico", Añadir(p, frm, "11001", #9/1/2026#, "siete"))
            Assert.Equal("La nota debe estar entre 0 y 10", Añadir(p, frm, "11001", #9/1/2026#, "11"))
            Assert.Equal("La asignatura ya está aprobada", Añadir(p, frm, "11002", #9/1/2026#, "7"))
            ' Same date as the existing 11001 grade.
            Assert.Equal("Esa nota ya ha sido introducida", Añadir(p, frm, "11001", #6/15/2026#, "7"))
            ' Earlier than the last 11001 grade.
            Assert.Equal("La fecha del acta debe ser mayor que la fecha de la última nota", Añadir(p, frm, "11001", #6/1/2026#, "7"))
            ' Each refusal stops before saving, so only the two preloaded grades remain and no
            ' credits were added.
            Assert.Equal(2L, p.Consultar("SELECT COUNT(*) FROM Notas"))
            Assert.Equal(0.0, p.Consultar("SELECT TotalCreditos FROM Alumnos"))
        End Using
    End Sub
End Class
