Imports System.Reflection
Imports Mono.Data.Sqlite

' Las pruebas comparten las variables del módulo Universidad y las ventanas de My.Forms.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window opened on a new database made from the program's script plus the test's own
''' rows. Message boxes the program shows are closed and their text kept; the next modal dialog is
''' handed to the test.
''' </summary>
Friend Class Programa
    Implements IDisposable

    Friend ReadOnly Principal As MDIUniversidad
    ' Lo que la prueba hace con el próximo diálogo que abra el programa
    Friend Diálogo As Action(Of Form)
    Private ReadOnly mensajes As New List(Of String)
    Private WithEvents reloj As New Timer With {.Interval = 50}

    Friend Sub New(Optional ByVal datos As String = "")
        nombreBBDD = IO.Path.GetTempFileName()
        Consultar(IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Universidad.sql")) & datos)
        ds = New DataSet
        Principal = New MDIUniversidad
        Principal.Show()
        reloj.Start()
    End Sub

    ' Abre una ventana hija desde su menú, como lo haría el usuario
    Friend Function Abrir(Of T As Form)(ByVal menú As ToolStripMenuItem) As T
        menú.PerformClick()
        Return Principal.MdiChildren.OfType(Of T)().Single()
    End Function

    ' Pulsa el botón y devuelve el mensaje que ha mostrado el programa, o Nothing
    Friend Function Pulsar(ByVal botón As Object) As String
        mensajes.Clear()
        botón.PerformClick()
        Return mensajes.SingleOrDefault()
    End Function

    ' Lee o escribe el fichero de la base de datos, sin pasar por el programa
    Friend Function Consultar(ByVal sql As String) As Object
        Using cnx As New SqliteConnection("Data Source=" & CStr(nombreBBDD)), orden As New SqliteCommand(sql, cnx)
            cnx.Open()
            Return orden.ExecuteScalar()
        End Using
    End Function

    Private Sub reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles reloj.Tick
        For Each ventana As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If ventana.GetType().Name = "MessageBoxForm" Then
                mensajes.Add(CStr(ventana.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(ventana)))
                ventana.Close()
            ElseIf ventana.Modal AndAlso Diálogo IsNot Nothing Then
                Dim acción As Action(Of Form) = Diálogo
                Diálogo = Nothing
                acción(ventana)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        reloj.Dispose()
        Principal.Dispose()
    End Sub
End Class
