' Sustituto del proveedor Jet OLE DB (System.Data.OleDb) para Mono, que no implementa OleDb y no
' tiene el Jet de Windows. Solo los miembros que usa el programa; el trabajo lo hace SQLite a
' través de Mono.Data.Sqlite. Universidad.vbproj lo compila dentro del programa fuera de Windows.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Conexión As New SqliteConnection

        ' Data Source se lee como ruta de esta máquina: la barra invertida que el programa pone
        ' delante del nombre del fichero pasa a ser el separador local.
        Public WriteOnly Property ConnectionString() As String
            Set(ByVal value As String)
                Dim partes As New Common.DbConnectionStringBuilder
                partes.ConnectionString = value
                Conexión.ConnectionString = "Data Source=" & _
                    CStr(partes("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True"
            End Set
        End Property

        Public Sub Open()
            Conexión.Open()
        End Sub

        Public Sub Close()
            Conexión.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adaptador As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adaptador = New SqliteDataAdapter(selectCommandText, selectConnection.Conexión)
        End Sub

        Public WriteOnly Property MissingSchemaAction() As MissingSchemaAction
            Set(ByVal value As MissingSchemaAction)
                Adaptador.MissingSchemaAction = value
            End Set
        End Property

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adaptador.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adaptador.Update(dataSet, srcTable)
        End Function
    End Class

    ' Genera las órdenes INSERT, UPDATE y DELETE del adaptador a partir de su SELECT
    Public Class OleDbCommandBuilder
        Private ReadOnly generador As SqliteCommandBuilder

        Public Sub New(ByVal adapter As OleDbDataAdapter)
            generador = New SqliteCommandBuilder(adapter.Adaptador)
        End Sub
    End Class

End Namespace
