' Holds the shared OLE DB connection, database path, DataSet and the three adapters that
' MDIUniversidad configures and fills at load, and validates student file numbers, showing a
' message for the first rule broken.
Option Explicit On

Imports System.Convert
Imports System.Data.OleDb


Module Universidad

    Public cn As New OleDbConnection
    ''' <summary>
    ''' The path sits next to the executable, and MDIUniversidad appends it to the connection string
    ''' before opening.
    ''' </summary>
    Public nombreBBDD As Object = Application.StartupPath & "\Universidad.mdb"
    Public ds As New DataSet
    Public daAlumnos, daAsignaturas, daNotas As OleDbDataAdapter

    ''' <summary>
    ''' Checks run in order: length, then digits, then year prefix, then the third digit; each
    ''' failure shows a message and falls through to Return False.
    ''' </summary>
    Public Function EsExpedienteVálido(ByVal expediente As String) As Boolean
        Dim primerosDígitos As String
        Dim terceroDígito As String
        Dim últimosDígitos As String

        If expediente.Length <> 6 Then
            MessageBox.Show("El expediente debe tener 6 digitos", "Validación de expediente", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The pattern admits only six digits, so the CDbl and CInt conversions below cannot
            ' fail.
            If Not expediente Like "######" Then
                MessageBox.Show("El expediente debe ser numérico", "Validación de expediente", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                primerosDígitos = expediente.Substring(0, 2)
                terceroDígito = expediente.Substring(2, 1)
                últimosDígitos = expediente.Substring(3)

                ' Mod 100 drops the century, so "07", which converts to 7, matches any year ending
                ' in 07.
                If CDbl(primerosDígitos) <> Now.Year() Mod 100 Then
                    MessageBox.Show("Los dos primeros dígitos deben coindidir" & _
                                    " con los dos últimos dígitos del año actual", "Validación de expediente", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    ' For example, "071045" passes here because its third digit is 1.
                    If CDbl(terceroDígito) <> 1 And CDbl(terceroDígito) <> 2 Then
                        MessageBox.Show("El tercer dígito debe ser 1 para Escuela o 2 para Facultad", "Validación de expediente", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        If CInt(últimosDígitos) > 999 Then
                            MessageBox.Show("Los tres últimos dígitos deben ser menores que 999", "Validación de expediente", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            Return True
                        End If
                    End If

                End If

            End If

        End If

        Return False
    End Function



End Module
