<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuscarAlumnos
    Inherits System.Windows.Forms.Form

    'Descartar invalidaciones de formulario generado por el Diseñador de Windows Forms
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuscarAlumnos))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTxtBuscar = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripCmbCriterio = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripBtnBuscar = New System.Windows.Forms.ToolStripButton()
        Me.DataGridViewAlumnos = New System.Windows.Forms.DataGridView()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DataGridViewAlumnos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.ToolStripTxtBuscar, Me.ToolStripLabel2, Me.ToolStripCmbCriterio, Me.ToolStripBtnBuscar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(572, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel1.Text = "&Buscar:"
        '
        'ToolStripTxtBuscar
        '
        Me.ToolStripTxtBuscar.Name = "ToolStripTxtBuscar"
        Me.ToolStripTxtBuscar.Size = New System.Drawing.Size(100, 25)
        Me.ToolStripTxtBuscar.ToolTipText = "Texto a buscar"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(10, 22)
        Me.ToolStripLabel2.Text = " "
        '
        'ToolStripCmbCriterio
        '
        Me.ToolStripCmbCriterio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripCmbCriterio.Items.AddRange(New Object() {"Por expediente", "Por apellidos"})
        Me.ToolStripCmbCriterio.Name = "ToolStripCmbCriterio"
        Me.ToolStripCmbCriterio.Size = New System.Drawing.Size(121, 25)
        Me.ToolStripCmbCriterio.ToolTipText = "Criterio de búsqeuda"
        '
        'ToolStripBtnBuscar
        '
        Me.ToolStripBtnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnBuscar.Image = CType(resources.GetObject("ToolStripBtnBuscar.Image"), System.Drawing.Image)
        Me.ToolStripBtnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnBuscar.Name = "ToolStripBtnBuscar"
        Me.ToolStripBtnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnBuscar.Text = "ToolStripButton1"
        Me.ToolStripBtnBuscar.ToolTipText = "Buscar"
        '
        'DataGridViewAlumnos
        '
        Me.DataGridViewAlumnos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewAlumnos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridViewAlumnos.Location = New System.Drawing.Point(0, 25)
        Me.DataGridViewAlumnos.Name = "DataGridViewAlumnos"
        Me.DataGridViewAlumnos.ReadOnly = True
        Me.DataGridViewAlumnos.RowHeadersVisible = False
        Me.DataGridViewAlumnos.Size = New System.Drawing.Size(572, 241)
        Me.DataGridViewAlumnos.TabIndex = 1
        '
        'frmBuscarAlumnos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 266)
        Me.Controls.Add(Me.DataGridViewAlumnos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmBuscarAlumnos"
        Me.Text = "Buscar alumnos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DataGridViewAlumnos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTxtBuscar As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripCmbCriterio As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripBtnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewAlumnos As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
