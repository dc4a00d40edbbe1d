''' <summary>
''' Filters the Alumnos table and lists the matching students in a read-only grid, either by exact
''' Expediente value or by any surname containing the typed text. The search button builds a
''' RowFilter expression and applies it to the table's DefaultView, which is then bound to the grid.
''' Pressing Enter in either toolbar box runs the same search. Double-clicking a row opens
''' frmEditarAlumno modally.
''' </summary>
Public Class frmBuscarAlumnos


    Private Sub frmBuscarAlumnos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.ToolStripCmbCriterio.SelectedIndex = 0
        ' Mono da ancho cero a un ToolStripTextBox vacío: el mínimo conserva el del diseño.
        Me.ToolStripTxtBuscar.TextBox.MinimumSize = New Size(100, 0)
        Me.DataGridViewAlumnos.AllowUserToAddRows = False
        Me.DataGridViewAlumnos.AllowUserToDeleteRows = False
        Me.DataGridViewAlumnos.ReadOnly = True
    End Sub

    Private Sub ToolStripbtnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripBtnBuscar.Click
        Dim strFiltrador As String
        Dim dv As DataView

        If Me.ToolStripCmbCriterio.SelectedIndex = 0 Then
            ' An empty filter removes any filtering, so blank or non-numeric input lists every
            ' student instead of matching nothing.
            If Me.ToolStripTxtBuscar.Text = "" Or Not IsNumeric(Me.ToolStripTxtBuscar.Text) Then
                strFiltrador = ""
            Else
                ' The value goes in quoted, as text like the column; IsNumeric already kept quotes out.
                strFiltrador = "Expediente ='" & Me.ToolStripTxtBuscar.Text & "'"
            End If
        Else
            ' Both wildcards match the text anywhere in the surname, so "Gar" matches "López
            ' García". Empty input gives '%%', which matches every non-null surname.
            strFiltrador = "Apellidos LIKE '%" & EscaparLike(Me.ToolStripTxtBuscar.Text) & "%'"
        End If

        ''''''''''''''''''''''''''
        'Aplicar el filtro
        ''''''''''''''''''''''''''

        dv = ds.Tables("Alumnos").DefaultView
        ' DefaultView is the same view object on each call, so this filter stays set until the
        ' next search replaces it.
        dv.RowFilter = strFiltrador
        If dv.Count = 0 Then
            Me.DataGridViewAlumnos.DataSource = Nothing
            MessageBox.Show("No hay alumnos que respondan a ese criterio", Me.Text, MessageBoxButtons.OK)
        Else
            Me.DataGridViewAlumnos.DataSource = dv
            ' Assumes the table has a TotalCreditos column. Without it, the Columns lookup fails.
            Me.DataGridViewAlumnos.Columns("TotalCreditos").HeaderText = "Total créditos"
            Me.DataGridViewAlumnos.AutoResizeColumns()
        End If
    End Sub

    Private Function EscaparLike(ByVal texto As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In texto
            Select Case c
                ' Wrapping LIKE wildcards and brackets in brackets makes them match literally. For
                ' example, "O'[x" becomes "O''[[]x".
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    ' Doubling the quote keeps it inside the quoted filter literal.
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    Private Sub ToolStripTxtBuscar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripTxtBuscar.KeyPress
        ' Enter runs the same search as clicking the button.
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Me.ToolStripBtnBuscar.PerformClick()
        End If
    End Sub

    Private Sub ToolStripCmbCriterio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripCmbCriterio.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            Me.ToolStripBtnBuscar.PerformClick()
        End If
    End Sub

    Private Sub DataGridViewAlumnos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewAlumnos.DoubleClick
        Dim frm As frmEditarAlumno
        ' Sin alumnos en la rejilla no hay ninguno que editar.
        If Me.DataGridViewAlumnos.CurrentRow Is Nothing Then Exit Sub
        frm = New frmEditarAlumno
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
