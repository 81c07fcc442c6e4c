<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tabla
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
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
    Me.components = New System.ComponentModel.Container
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tabla))
    Me.DGV_MAIN = New System.Windows.Forms.DataGridView
    Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.agregarColumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.agregarFilaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
    Me.borrarColumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.borrarFilaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.toolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
    Me.formatoColumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.transformaAGradoMinutoSegundoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
    Me.statusStrip1 = New System.Windows.Forms.StatusStrip
    Me.toolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
    Me.toolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
    Me.toolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
    Me.toolStrip1 = New System.Windows.Forms.ToolStrip
    Me.toolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox
    Me.toolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox
    CType(Me.DGV_MAIN, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.contextMenuStrip1.SuspendLayout()
    Me.statusStrip1.SuspendLayout()
    Me.toolStrip1.SuspendLayout()
    Me.SuspendLayout()
    '
    'DGV_MAIN
    '
    Me.DGV_MAIN.AllowUserToOrderColumns = True
    Me.DGV_MAIN.AllowUserToResizeRows = False
    DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
    Me.DGV_MAIN.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
    Me.DGV_MAIN.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Blue
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.DGV_MAIN.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
    Me.DGV_MAIN.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DGV_MAIN.ContextMenuStrip = Me.contextMenuStrip1
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle3.NullValue = Nothing
    DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.Blue
    DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DGV_MAIN.DefaultCellStyle = DataGridViewCellStyle3
    Me.DGV_MAIN.EnableHeadersVisualStyles = False
    Me.DGV_MAIN.Location = New System.Drawing.Point(3, 28)
    Me.DGV_MAIN.Name = "DGV_MAIN"
    Me.DGV_MAIN.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
    DataGridViewCellStyle4.NullValue = Nothing
    Me.DGV_MAIN.RowsDefaultCellStyle = DataGridViewCellStyle4
    Me.DGV_MAIN.RowTemplate.DefaultCellStyle.NullValue = Nothing
    Me.DGV_MAIN.Size = New System.Drawing.Size(629, 434)
    Me.DGV_MAIN.TabIndex = 0
    AddHandler Me.DGV_MAIN.CellEndEdit, AddressOf Me.CAMBIA_VALOR_CELDA
    AddHandler Me.DGV_MAIN.CellMouseClick, AddressOf Me.ClickMouse_DGV_MAIN
    AddHandler Me.DGV_MAIN.CellMouseUp, AddressOf Me.ClickMouseUp_DGV_MAIN
    AddHandler Me.DGV_MAIN.KeyPress, AddressOf Me.VALIDA_DATOS
    AddHandler Me.DGV_MAIN.KeyUp, AddressOf Me.VALIDA_DATOS_KEYUP
    '
    'contextMenuStrip1
    '
    Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.agregarColumnaToolStripMenuItem, Me.agregarFilaToolStripMenuItem, Me.toolStripSeparator1, Me.borrarColumnaToolStripMenuItem, Me.borrarFilaToolStripMenuItem, Me.toolStripSeparator7, Me.formatoColumnaToolStripMenuItem, Me.transformaAGradoMinutoSegundoToolStripMenuItem})
    Me.contextMenuStrip1.Name = "contextMenuStrip1"
    Me.contextMenuStrip1.Size = New System.Drawing.Size(198, 170)
    AddHandler Me.contextMenuStrip1.Opening, AddressOf Me.ABRIR_MENU_CONTEXTUAL
    '
    'agregarColumnaToolStripMenuItem
    '
    Me.agregarColumnaToolStripMenuItem.Image = CType(resources.GetObject("agregarColumnaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.agregarColumnaToolStripMenuItem.Name = "agregarColumnaToolStripMenuItem"
    Me.agregarColumnaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.agregarColumnaToolStripMenuItem.Text = "Agregar Columna"
    AddHandler Me.agregarColumnaToolStripMenuItem.Click, AddressOf Me.AgregarColumnaToolStripMenuItemClick
    '
    'agregarFilaToolStripMenuItem
    '
    Me.agregarFilaToolStripMenuItem.Image = CType(resources.GetObject("agregarFilaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.agregarFilaToolStripMenuItem.Name = "agregarFilaToolStripMenuItem"
    Me.agregarFilaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.agregarFilaToolStripMenuItem.Text = "Agregar Fila"
    AddHandler Me.agregarFilaToolStripMenuItem.Click, AddressOf Me.AgregarFilaToolStripMenuItemClick
    '
    'toolStripSeparator1
    '
    Me.toolStripSeparator1.Name = "toolStripSeparator1"
    Me.toolStripSeparator1.Size = New System.Drawing.Size(194, 6)
    '
    'borrarColumnaToolStripMenuItem
    '
    Me.borrarColumnaToolStripMenuItem.ForeColor = System.Drawing.Color.Black
    Me.borrarColumnaToolStripMenuItem.Image = CType(resources.GetObject("borrarColumnaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.borrarColumnaToolStripMenuItem.Name = "borrarColumnaToolStripMenuItem"
    Me.borrarColumnaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.borrarColumnaToolStripMenuItem.Text = "Borrar Columna"
    AddHandler Me.borrarColumnaToolStripMenuItem.Click, AddressOf Me.BorrarColumnaToolStripMenuItemClick
    '
    'borrarFilaToolStripMenuItem
    '
    Me.borrarFilaToolStripMenuItem.ForeColor = System.Drawing.Color.Black
    Me.borrarFilaToolStripMenuItem.Image = CType(resources.GetObject("borrarFilaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.borrarFilaToolStripMenuItem.Name = "borrarFilaToolStripMenuItem"
    Me.borrarFilaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.borrarFilaToolStripMenuItem.Text = "Borrar Fila"
    AddHandler Me.borrarFilaToolStripMenuItem.Click, AddressOf Me.BorrarFilaToolStripMenuItemClick
    '
    'toolStripSeparator7
    '
    Me.toolStripSeparator7.Name = "toolStripSeparator7"
    Me.toolStripSeparator7.Size = New System.Drawing.Size(194, 6)
    '
    'formatoColumnaToolStripMenuItem
    '
    Me.formatoColumnaToolStripMenuItem.Image = CType(resources.GetObject("formatoColumnaToolStripMenuItem.Image"), System.Drawing.Image)
    Me.formatoColumnaToolStripMenuItem.Name = "formatoColumnaToolStripMenuItem"
    Me.formatoColumnaToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.formatoColumnaToolStripMenuItem.Text = "Formato Columna"
    AddHandler Me.formatoColumnaToolStripMenuItem.Click, AddressOf Me.FormatoColumnaToolStripMenuItemClick
    '
    'transformaAGradoMinutoSegundoToolStripMenuItem
    '
    Me.transformaAGradoMinutoSegundoToolStripMenuItem.Image = CType(resources.GetObject("transformaAGradoMinutoSegundoToolStripMenuItem.Image"), System.Drawing.Image)
    Me.transformaAGradoMinutoSegundoToolStripMenuItem.Name = "transformaAGradoMinutoSegundoToolStripMenuItem"
    Me.transformaAGradoMinutoSegundoToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
    Me.transformaAGradoMinutoSegundoToolStripMenuItem.Text = "a GradoMinutoSegundo"
    AddHandler Me.transformaAGradoMinutoSegundoToolStripMenuItem.Click, AddressOf Me.TransformaAGradoMinutoSegundoToolStripMenuItemClick
    '
    'statusStrip1
    '
    Me.statusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripStatusLabel1, Me.toolStripStatusLabel2, Me.toolStripStatusLabel3})
    Me.statusStrip1.Location = New System.Drawing.Point(0, 465)
    Me.statusStrip1.Name = "statusStrip1"
    Me.statusStrip1.Size = New System.Drawing.Size(632, 22)
    Me.statusStrip1.TabIndex = 1
    Me.statusStrip1.Text = "statusStrip1"
    '
    'toolStripStatusLabel1
    '
    Me.toolStripStatusLabel1.Name = "toolStripStatusLabel1"
    Me.toolStripStatusLabel1.Size = New System.Drawing.Size(96, 17)
    Me.toolStripStatusLabel1.Text = "Número de Filas: 0"
    '
    'toolStripStatusLabel2
    '
    Me.toolStripStatusLabel2.Name = "toolStripStatusLabel2"
    Me.toolStripStatusLabel2.Size = New System.Drawing.Size(121, 17)
    Me.toolStripStatusLabel2.Text = "Número de Columnas: 0"
    '
    'toolStripStatusLabel3
    '
    Me.toolStripStatusLabel3.Name = "toolStripStatusLabel3"
    Me.toolStripStatusLabel3.Size = New System.Drawing.Size(111, 17)
    Me.toolStripStatusLabel3.Text = "Filas Seleccionadas: 0"
    '
    'toolStrip1
    '
    Me.toolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolStripTextBox1, Me.toolStripTextBox2})
    Me.toolStrip1.Location = New System.Drawing.Point(0, 0)
    Me.toolStrip1.Name = "toolStrip1"
    Me.toolStrip1.Size = New System.Drawing.Size(632, 25)
    Me.toolStrip1.TabIndex = 2
    Me.toolStrip1.Text = "toolStrip1"
    '
    'toolStripTextBox1
    '
    Me.toolStripTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.toolStripTextBox1.Name = "toolStripTextBox1"
    Me.toolStripTextBox1.Size = New System.Drawing.Size(100, 25)
    ' Mono da al TextBox el ancho de su texto; el ancho mínimo le deja el diseñado
    Me.toolStripTextBox1.TextBox.MinimumSize = Me.toolStripTextBox1.Size
    Me.toolStripTextBox1.Text = "F1:C1"
    AddHandler Me.toolStripTextBox1.KeyPress, AddressOf Me.MOVER_CELDA_SELECCION
    '
    'toolStripTextBox2
    '
    Me.toolStripTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.toolStripTextBox2.Name = "toolStripTextBox2"
    Me.toolStripTextBox2.Size = New System.Drawing.Size(200, 25)
    Me.toolStripTextBox2.TextBox.MinimumSize = Me.toolStripTextBox2.Size
    AddHandler Me.toolStripTextBox2.KeyPress, AddressOf Me.MODIFICAR_VALOR_DGV
    '
    'Tabla
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(632, 487)
    Me.Controls.Add(Me.toolStrip1)
    Me.Controls.Add(Me.statusStrip1)
    Me.Controls.Add(Me.DGV_MAIN)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "Tabla"
    AddHandler Me.FormClosing, AddressOf Me.CERRAR_TABLA
    CType(Me.DGV_MAIN, System.ComponentModel.ISupportInitialize).EndInit()
    Me.contextMenuStrip1.ResumeLayout(False)
    Me.statusStrip1.ResumeLayout(False)
    Me.statusStrip1.PerformLayout()
    Me.toolStrip1.ResumeLayout(False)
    Me.toolStrip1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Private formatoColumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private toolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
  Private borrarFilaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private borrarColumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Private agregarFilaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private agregarColumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Private contextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
  Public toolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
  Public toolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
  Public toolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
  Private statusStrip1 As System.Windows.Forms.StatusStrip
  Public DGV_MAIN As System.Windows.Forms.DataGridView
  Private transformaAGradoMinutoSegundoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Public toolStripTextBox2 As System.Windows.Forms.ToolStripTextBox
  Public toolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
  Private toolStrip1 As System.Windows.Forms.ToolStrip
End Class
