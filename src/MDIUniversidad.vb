Imports System.Data.OleDb

Public Class MDIUniversidad

    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This runs before any child window can open, so the children can rely on the shared ds
    ''' already holding its tables.
    ''' </summary>
    Private Sub MDIUniversidad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ConfigurarAccesoADatos()

    End Sub

    ''' <summary>
    ''' Fills the shared DataSet once at startup. Other code finds the tables by the names given in
    ''' Fill.
    ''' </summary>
    Private Sub ConfigurarAccesoADatos()

        cn.ConnectionString = "PROVIDER = Microsoft.Jet.OleDb.4.0;Data Source=" & nombreBBDD

        ' ds es el objeto DataSet declarado en el módulo Universidad
        ' donde podremos guardar las tablas leidas de la base de datos
        'existentes.

        daAlumnos = New OleDbDataAdapter("SELECT * FROM Alumnos", cn)
        daAsignaturas = New OleDbDataAdapter("SELECT * FROM Asignaturas", cn)
        daNotas = New OleDbDataAdapter("SELECT * FROM Notas", cn)
        ' IdNota lo numera la base de datos: con el esquema, la columna se numera sola en las
        ' notas nuevas a partir de la última leída.
        daNotas.MissingSchemaAction = MissingSchemaAction.AddWithKey

        ' Rellenamos el objeto DataSet con las tres tablas que necesita
        ' nuestra aplicación, al mismo tiempo que le ponemos sus respectivos
        ' nombres.

        cn.Open()

        ' These table names are the keys used for every later ds.Tables lookup; renaming one here
        ' breaks those lookups.
        daAlumnos.Fill(ds, "Alumnos")
        daAsignaturas.Fill(ds, "Asignaturas")
        daNotas.Fill(ds, "Notas")

        ' The connection stays open across all three fills so they share one connection. Fill
        ' would otherwise open and close it on each call.
        cn.Close()

        ' Le decimos cuáles son los campos clave (Primary Key) de cada tabla

        Dim columnasClave(0) As DataColumn
        Dim cbAlumnos, cbNotas As OleDbCommandBuilder

        columnasClave(0) = ds.Tables("Alumnos").Columns("Expediente")
        ' A primary key lets Rows.Find look rows up by key, and a duplicate key is rejected when a
        ' row is added.
        ds.Tables("Alumnos").PrimaryKey = columnasClave

        ReDim columnasClave(0)
        columnasClave(0) = ds.Tables("Asignaturas").Columns("Codigo")
        ds.Tables("Asignaturas").PrimaryKey = columnasClave

        ReDim columnasClave(0)
        columnasClave(0) = ds.Tables("Notas").Columns("IdNota")
        ds.Tables("Notas").PrimaryKey = columnasClave

        ' Con esto se activan las modificaciones en la base de datos.
        ' MS Access va a saber en todo momento cuando se añade, borra o modifica
        ' un registro existente tanto en Alumnos o Notas.

        cbAlumnos = New OleDbCommandBuilder(daAlumnos)
        ' Asignaturas gets no command builder, so its adapter has no generated update commands and
        ' is only read.
        cbNotas = New OleDbCommandBuilder(daNotas)

    End Sub

    Private Sub NuevoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuevoToolStripMenuItem.Click
        ' This uses the default form instance, so repeated clicks bring back the same window
        ' instead of opening copies.
        frmNuevoAlumno.MdiParent = Me
        frmNuevoAlumno.Show()
    End Sub

    Private Sub MDIUniversidad_MdiChildActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MdiChildActivate

        ' La barra de titulo del formulario cambiará en función del formulario
        ' hijo activo.

        If Me.ActiveMdiChild Is Nothing Then
            Me.Text = "Universidad de Quadevia - Gestión de alumnos"
        Else
            Me.Text = "Universidad de Quadevia - " & Me.ActiveMdiChild.Text
        End If

    End Sub

    Private Sub BuscarYEditarDatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuscarYEditarDatosToolStripMenuItem.Click
        frmBuscarAlumnos.MdiParent = Me
        frmBuscarAlumnos.Show()
    End Sub

    Private Sub IntroducirNotasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IntroducirNotasToolStripMenuItem.Click
        frmNotas.MdiParent = Me
        frmNotas.Show()
    End Sub
End Class
