Partial Class MainForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
		Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
		Me.toolStripButton10 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
		Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
		Me.toolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.toolStripButton9 = New System.Windows.Forms.ToolStripButton
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
		Me.archivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.abrirCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.guardarCSVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.cerrarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ediciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.insertarColumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.insertarFilaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
		Me.borrarColumnaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
		Me.borrarFilaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
		Me.toolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
		Me.ediciónColumnaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.calculosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.transformaciónCoordenadasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.configuracionesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.elipsoideDatumsZonaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.sistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.acercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ventanasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ventanaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.cascadaHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.cascadaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.cerrarVentanasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.menuStrip1 = New System.Windows.Forms.MenuStrip
		Me.licenciaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
		Me.ToolStrip1.SuspendLayout
		Me.menuStrip1.SuspendLayout
		Me.SuspendLayout
		'
		'ToolStrip1
		'
		Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.toolStripButton10, Me.ToolStripSeparator2, Me.ToolStripButton7, Me.ToolStripSeparator3, Me.ToolStripButton8, Me.toolStripSeparator4, Me.toolStripButton9})
		Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
		Me.ToolStrip1.Name = "ToolStrip1"
		Me.ToolStrip1.Size = New System.Drawing.Size(631, 25)
		Me.ToolStrip1.TabIndex = 6
		Me.ToolStrip1.Text = "ToolStrip1"
		'
		'ToolStripButton1
		'
		Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"),System.Drawing.Image)
		Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton1.Name = "ToolStripButton1"
		Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton1.Text = "Abrir CSV"
		AddHandler Me.ToolStripButton1.Click, AddressOf Me.ToolStripButton1Click
		'
		'ToolStripButton2
		'
		Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton2.Enabled = false
		Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"),System.Drawing.Image)
		Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton2.Name = "ToolStripButton2"
		Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton2.Text = "Guardar CSV"
		AddHandler Me.ToolStripButton2.Click, AddressOf Me.ToolStripButton2Click
		'
		'ToolStripSeparator1
		'
		Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
		Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButton3
		'
		Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton3.Enabled = false
		Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"),System.Drawing.Image)
		Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton3.Name = "ToolStripButton3"
		Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton3.Text = "Agregar Columna"
		AddHandler Me.ToolStripButton3.Click, AddressOf Me.ToolStripButton3Click
		'
		'ToolStripButton4
		'
		Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton4.Enabled = false
		Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"),System.Drawing.Image)
		Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton4.Name = "ToolStripButton4"
		Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton4.Text = "Agregar Fila"
		AddHandler Me.ToolStripButton4.Click, AddressOf Me.ToolStripButton4Click
		'
		'ToolStripButton5
		'
		Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton5.Enabled = false
		Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"),System.Drawing.Image)
		Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton5.Name = "ToolStripButton5"
		Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton5.Text = "Borrar Columna"
		AddHandler Me.ToolStripButton5.Click, AddressOf Me.ToolStripButton5Click
		'
		'ToolStripButton6
		'
		Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton6.Enabled = false
		Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"),System.Drawing.Image)
		Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton6.Name = "ToolStripButton6"
		Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton6.Text = "Borrar Fila"
		AddHandler Me.ToolStripButton6.Click, AddressOf Me.ToolStripButton6Click
		'
		'toolStripButton10
		'
		Me.toolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton10.Enabled = false
		Me.toolStripButton10.Image = CType(resources.GetObject("toolStripButton10.Image"),System.Drawing.Image)
		Me.toolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton10.Name = "toolStripButton10"
		Me.toolStripButton10.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton10.Text = "Formato Columna"
		AddHandler Me.toolStripButton10.Click, AddressOf Me.ToolStripButton10Click
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButton7
		'
		Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"),System.Drawing.Image)
		Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton7.Name = "ToolStripButton7"
		Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton7.Text = "Configuración Elipsoides y Datums"
		AddHandler Me.ToolStripButton7.Click, AddressOf Me.ToolStripButton7Click
		'
		'ToolStripSeparator3
		'
		Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
		Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
		'
		'ToolStripButton8
		'
		Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.ToolStripButton8.Enabled = false
		Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"),System.Drawing.Image)
		Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.ToolStripButton8.Name = "ToolStripButton8"
		Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
		Me.ToolStripButton8.Text = "Transformaciones"
		AddHandler Me.ToolStripButton8.Click, AddressOf Me.ToolStripButton8Click
		'
		'toolStripSeparator4
		'
		Me.toolStripSeparator4.Name = "toolStripSeparator4"
		Me.toolStripSeparator4.Size = New System.Drawing.Size(6, 25)
		'
		'toolStripButton9
		'
		Me.toolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
		Me.toolStripButton9.Image = CType(resources.GetObject("toolStripButton9.Image"),System.Drawing.Image)
		Me.toolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.toolStripButton9.Name = "toolStripButton9"
		Me.toolStripButton9.Size = New System.Drawing.Size(23, 22)
		Me.toolStripButton9.Text = "Acerca de"
		AddHandler Me.toolStripButton9.Click, AddressOf Me.ToolStripButton9Click
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'archivoToolStripMenuItem
		'
		Me.archivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.abrirCSVToolStripMenuItem, Me.guardarCSVToolStripMenuItem, Me.cerrarToolStripMenuItem})
		Me.archivoToolStripMenuItem.Name = "archivoToolStripMenuItem"
		Me.archivoToolStripMenuItem.Size = New System.Drawing.Size(55, 20)
		Me.archivoToolStripMenuItem.Text = "Archivo"
		'
		'abrirCSVToolStripMenuItem
		'
		Me.abrirCSVToolStripMenuItem.Image = CType(resources.GetObject("abrirCSVToolStripMenuItem.Image"),System.Drawing.Image)
		Me.abrirCSVToolStripMenuItem.Name = "abrirCSVToolStripMenuItem"
		Me.abrirCSVToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
		Me.abrirCSVToolStripMenuItem.Text = "Abrir CSV"
		AddHandler Me.abrirCSVToolStripMenuItem.Click, AddressOf Me.AbrirCSVToolStripMenuItemClick
		'
		'guardarCSVToolStripMenuItem
		'
		Me.guardarCSVToolStripMenuItem.Enabled = false
		Me.guardarCSVToolStripMenuItem.Image = CType(resources.GetObject("guardarCSVToolStripMenuItem.Image"),System.Drawing.Image)
		Me.guardarCSVToolStripMenuItem.Name = "guardarCSVToolStripMenuItem"
		Me.guardarCSVToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
		Me.guardarCSVToolStripMenuItem.Text = "Guardar CSV"
		AddHandler Me.guardarCSVToolStripMenuItem.Click, AddressOf Me.GuardarCSVToolStripMenuItemClick
		'
		'cerrarToolStripMenuItem
		'
		Me.cerrarToolStripMenuItem.Image = CType(resources.GetObject("cerrarToolStripMenuItem.Image"),System.Drawing.Image)
		Me.cerrarToolStripMenuItem.Name = "cerrarToolStripMenuItem"
		Me.cerrarToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
		Me.cerrarToolStripMenuItem.Text = "Cerrar"
		AddHandler Me.cerrarToolStripMenuItem.Click, AddressOf Me.CerrarToolStripMenuItemClick
		'
		'ediciónToolStripMenuItem
		'
		Me.ediciónToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.insertarColumnaToolStripMenuItem, Me.insertarFilaToolStripMenuItem, Me.toolStripSeparator5, Me.borrarColumnaToolStripMenuItem1, Me.borrarFilaToolStripMenuItem1, Me.toolStripSeparator6, Me.ediciónColumnaToolStripMenuItem})
		Me.ediciónToolStripMenuItem.Name = "ediciónToolStripMenuItem"
		Me.ediciónToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
		Me.ediciónToolStripMenuItem.Text = "Edición"
		'
		'insertarColumnaToolStripMenuItem
		'
		Me.insertarColumnaToolStripMenuItem.Enabled = false
		Me.insertarColumnaToolStripMenuItem.Image = CType(resources.GetObject("insertarColumnaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.insertarColumnaToolStripMenuItem.Name = "insertarColumnaToolStripMenuItem"
		Me.insertarColumnaToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
		Me.insertarColumnaToolStripMenuItem.Text = "Insertar Columna"
		AddHandler Me.insertarColumnaToolStripMenuItem.Click, AddressOf Me.InsertarColumnaToolStripMenuItemClick
		'
		'insertarFilaToolStripMenuItem
		'
		Me.insertarFilaToolStripMenuItem.Enabled = false
		Me.insertarFilaToolStripMenuItem.Image = CType(resources.GetObject("insertarFilaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.insertarFilaToolStripMenuItem.Name = "insertarFilaToolStripMenuItem"
		Me.insertarFilaToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
		Me.insertarFilaToolStripMenuItem.Text = "Insertar Fila"
		AddHandler Me.insertarFilaToolStripMenuItem.Click, AddressOf Me.InsertarFilaToolStripMenuItemClick
		'
		'toolStripSeparator5
		'
		Me.toolStripSeparator5.Name = "toolStripSeparator5"
		Me.toolStripSeparator5.Size = New System.Drawing.Size(166, 6)
		'
		'borrarColumnaToolStripMenuItem1
		'
		Me.borrarColumnaToolStripMenuItem1.Enabled = false
		Me.borrarColumnaToolStripMenuItem1.Image = CType(resources.GetObject("borrarColumnaToolStripMenuItem1.Image"),System.Drawing.Image)
		Me.borrarColumnaToolStripMenuItem1.Name = "borrarColumnaToolStripMenuItem1"
		Me.borrarColumnaToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
		Me.borrarColumnaToolStripMenuItem1.Text = "Borrar Columna"
		AddHandler Me.borrarColumnaToolStripMenuItem1.Click, AddressOf Me.BorrarColumnaToolStripMenuItem1Click
		'
		'borrarFilaToolStripMenuItem1
		'
		Me.borrarFilaToolStripMenuItem1.Enabled = false
		Me.borrarFilaToolStripMenuItem1.Image = CType(resources.GetObject("borrarFilaToolStripMenuItem1.Image"),System.Drawing.Image)
		Me.borrarFilaToolStripMenuItem1.Name = "borrarFilaToolStripMenuItem1"
		Me.borrarFilaToolStripMenuItem1.Size = New System.Drawing.Size(169, 22)
		Me.borrarFilaToolStripMenuItem1.Text = "Borrar Fila"
		AddHandler Me.borrarFilaToolStripMenuItem1.Click, AddressOf Me.BorrarFilaToolStripMenuItem1Click
		'
		'toolStripSeparator6
		'
		Me.toolStripSeparator6.Name = "toolStripSeparator6"
		Me.toolStripSeparator6.Size = New System.Drawing.Size(166, 6)
		'
		'ediciónColumnaToolStripMenuItem
		'
		Me.ediciónColumnaToolStripMenuItem.Enabled = false
		Me.ediciónColumnaToolStripMenuItem.Image = CType(resources.GetObject("ediciónColumnaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.ediciónColumnaToolStripMenuItem.Name = "ediciónColumnaToolStripMenuItem"
		Me.ediciónColumnaToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
		Me.ediciónColumnaToolStripMenuItem.Text = "Formato Columna"
		AddHandler Me.ediciónColumnaToolStripMenuItem.Click, AddressOf Me.EdiciónColumnaToolStripMenuItemClick
		'
		'calculosToolStripMenuItem
		'
		Me.calculosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.transformaciónCoordenadasToolStripMenuItem})
		Me.calculosToolStripMenuItem.Name = "calculosToolStripMenuItem"
		Me.calculosToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
		Me.calculosToolStripMenuItem.Text = "Calculos"
		'
		'transformaciónCoordenadasToolStripMenuItem
		'
		Me.transformaciónCoordenadasToolStripMenuItem.Enabled = false
		Me.transformaciónCoordenadasToolStripMenuItem.Image = CType(resources.GetObject("transformaciónCoordenadasToolStripMenuItem.Image"),System.Drawing.Image)
		Me.transformaciónCoordenadasToolStripMenuItem.Name = "transformaciónCoordenadasToolStripMenuItem"
		Me.transformaciónCoordenadasToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
		Me.transformaciónCoordenadasToolStripMenuItem.Text = "Transformación Coordenadas"
		AddHandler Me.transformaciónCoordenadasToolStripMenuItem.Click, AddressOf Me.TransformaciónCoordenadasToolStripMenuItemClick
		'
		'configuracionesToolStripMenuItem
		'
		Me.configuracionesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.elipsoideDatumsZonaToolStripMenuItem, Me.sistemaToolStripMenuItem, Me.acercaDeToolStripMenuItem, Me.licenciaToolStripMenuItem})
		Me.configuracionesToolStripMenuItem.Name = "configuracionesToolStripMenuItem"
		Me.configuracionesToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
		Me.configuracionesToolStripMenuItem.Text = "Configuraciones"
		AddHandler Me.configuracionesToolStripMenuItem.Click, AddressOf Me.ConfiguracionesToolStripMenuItemClick
		'
		'elipsoideDatumsZonaToolStripMenuItem
		'
		Me.elipsoideDatumsZonaToolStripMenuItem.Image = CType(resources.GetObject("elipsoideDatumsZonaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.elipsoideDatumsZonaToolStripMenuItem.Name = "elipsoideDatumsZonaToolStripMenuItem"
		Me.elipsoideDatumsZonaToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
		Me.elipsoideDatumsZonaToolStripMenuItem.Text = "Elipsoide - Datums - Zona"
		AddHandler Me.elipsoideDatumsZonaToolStripMenuItem.Click, AddressOf Me.ElipsoideDatumsZonaToolStripMenuItemClick
		'
		'sistemaToolStripMenuItem
		'
		Me.sistemaToolStripMenuItem.Image = CType(resources.GetObject("sistemaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.sistemaToolStripMenuItem.Name = "sistemaToolStripMenuItem"
		Me.sistemaToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
		Me.sistemaToolStripMenuItem.Text = "Sistema"
		AddHandler Me.sistemaToolStripMenuItem.Click, AddressOf Me.SistemaToolStripMenuItemClick
		'
		'acercaDeToolStripMenuItem
		'
		Me.acercaDeToolStripMenuItem.Image = CType(resources.GetObject("acercaDeToolStripMenuItem.Image"),System.Drawing.Image)
		Me.acercaDeToolStripMenuItem.Name = "acercaDeToolStripMenuItem"
		Me.acercaDeToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
		Me.acercaDeToolStripMenuItem.Text = "Acerca de.."
		AddHandler Me.acercaDeToolStripMenuItem.Click, AddressOf Me.AcercaDeToolStripMenuItemClick
		'
		'ventanasToolStripMenuItem
		'
		Me.ventanasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ventanaToolStripMenuItem, Me.cascadaHorizontalToolStripMenuItem, Me.cascadaToolStripMenuItem, Me.cerrarVentanasToolStripMenuItem})
		Me.ventanasToolStripMenuItem.Name = "ventanasToolStripMenuItem"
		Me.ventanasToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
		Me.ventanasToolStripMenuItem.Text = "Ventanas"
		'
		'ventanaToolStripMenuItem
		'
		Me.ventanaToolStripMenuItem.Image = CType(resources.GetObject("ventanaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.ventanaToolStripMenuItem.Name = "ventanaToolStripMenuItem"
		Me.ventanaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
		Me.ventanaToolStripMenuItem.Text = "Ventanas Vertical"
		AddHandler Me.ventanaToolStripMenuItem.Click, AddressOf Me.VentanaToolStripMenuItemClick
		'
		'cascadaHorizontalToolStripMenuItem
		'
		Me.cascadaHorizontalToolStripMenuItem.Image = CType(resources.GetObject("cascadaHorizontalToolStripMenuItem.Image"),System.Drawing.Image)
		Me.cascadaHorizontalToolStripMenuItem.Name = "cascadaHorizontalToolStripMenuItem"
		Me.cascadaHorizontalToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
		Me.cascadaHorizontalToolStripMenuItem.Text = "Ventanas Horizontal"
		AddHandler Me.cascadaHorizontalToolStripMenuItem.Click, AddressOf Me.CascadaHorizontalToolStripMenuItemClick
		'
		'cascadaToolStripMenuItem
		'
		Me.cascadaToolStripMenuItem.Image = CType(resources.GetObject("cascadaToolStripMenuItem.Image"),System.Drawing.Image)
		Me.cascadaToolStripMenuItem.Name = "cascadaToolStripMenuItem"
		Me.cascadaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
		Me.cascadaToolStripMenuItem.Text = "Cascada"
		AddHandler Me.cascadaToolStripMenuItem.Click, AddressOf Me.CascadaToolStripMenuItemClick
		'
		'cerrarVentanasToolStripMenuItem
		'
		Me.cerrarVentanasToolStripMenuItem.Name = "cerrarVentanasToolStripMenuItem"
		Me.cerrarVentanasToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
		Me.cerrarVentanasToolStripMenuItem.Text = "Cerrar Ventanas"
		AddHandler Me.cerrarVentanasToolStripMenuItem.Click, AddressOf Me.CerrarVentanasToolStripMenuItemClick
		'
		'menuStrip1
		'
		Me.menuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.archivoToolStripMenuItem, Me.ediciónToolStripMenuItem, Me.calculosToolStripMenuItem, Me.configuracionesToolStripMenuItem, Me.ventanasToolStripMenuItem})
		Me.menuStrip1.Location = New System.Drawing.Point(0, 0)
		Me.menuStrip1.MdiWindowListItem = Me.ventanasToolStripMenuItem
		Me.menuStrip1.Name = "menuStrip1"
		Me.menuStrip1.Size = New System.Drawing.Size(631, 24)
		Me.menuStrip1.TabIndex = 7
		Me.menuStrip1.Text = "menuStrip1"
		'
		'licenciaToolStripMenuItem
		'
		Me.licenciaToolStripMenuItem.Name = "licenciaToolStripMenuItem"
		Me.licenciaToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
		Me.licenciaToolStripMenuItem.Text = "Licencia"
		AddHandler Me.licenciaToolStripMenuItem.Click, AddressOf Me.LicenciaToolStripMenuItemClick
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(631, 457)
		Me.Controls.Add(Me.ToolStrip1)
		Me.Controls.Add(Me.menuStrip1)
		Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
		Me.IsMdiContainer = true
		Me.MainMenuStrip = Me.menuStrip1
		Me.Name = "MainForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Galranix: Hoja de Cálculo Geográfica"
		Me.ToolStrip1.ResumeLayout(false)
		Me.ToolStrip1.PerformLayout
		Me.menuStrip1.ResumeLayout(false)
		Me.menuStrip1.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout
	End Sub
	Private licenciaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private acercaDeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private sistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private cerrarVentanasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private cascadaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private cascadaHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private ventanaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private ventanasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private saveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Public toolStripButton10 As System.Windows.Forms.ToolStripButton
	Private elipsoideDatumsZonaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public transformaciónCoordenadasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private calculosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private configuracionesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public ediciónColumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private toolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
	Public borrarFilaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Public borrarColumnaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
	Private toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
	Public insertarFilaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public insertarColumnaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private ediciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private cerrarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Public guardarCSVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private abrirCSVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private archivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
	Private menuStrip1 As System.Windows.Forms.MenuStrip
	Public toolStripButton9 As System.Windows.Forms.ToolStripButton
	Private toolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
	Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
