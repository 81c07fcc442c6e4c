''' <summary>
''' Tests that drive the main window as a user would, through the Programa helpers. Each test starts
''' with no tables open, and the tests never run in parallel. Every step touching a form runs on the
''' window's own thread through EnPrograma. Actions that open modal dialogs go through ConDialogos,
''' which answers each dialog in the order given. The tests open a CSV and check the status labels
''' and enabled buttons, save the table back, add and delete rows and columns, switch columns
''' between decimal degrees and GradoMinutoSegundo, and use the cell address and value boxes.
''' </summary>
Public Class PruebasTabla
	Inherits PruebaDelPrograma

	''' <summary>
	''' Two data rows and five columns; P2 has a non-numeric X, and the trailing line feed lets a
	''' saved copy match this text exactly.
	''' </summary>
	Const Puntos As String = "Nombre,X,Y,Lon,Lat" & vbLf & "P1,500000,9000000,-100,40" & vbLf & "P2,abc,8800000,-75.5,-12.25" & vbLf
	''' <summary>
	''' Character 13 is Enter; handlers that take a KeyPressEventArgs get it as if the key had been
	''' pressed in a box.
	''' </summary>
	ReadOnly Enter As New KeyPressEventArgs(ChrW(13))

	''' <summary>
	''' Kept parameterless so it can be passed with AddressOf; ConDialogos runs it on the window's
	''' thread.
	''' </summary>
	Private Sub AbrirCSV()
		Principal().ToolStripButton1Click(Nothing, EventArgs.Empty)
	End Sub

	''' <summary>
	''' Counts only visible MDI children, so forms that are not shown are not counted as open
	''' tables.
	''' </summary>
	Private Function TablasVisibles() As Integer
		Return EnPrograma(Function() Principal().MdiChildren.Count(Function(f) f.Visible))
	End Function

	<Fact>
	Public Sub AbrirCSVMuestraLaTablaUnaVezYNoAbreUnArchivoVacio()
		Dim Ruta As String = ArchivoTemporal(Puntos)
		ConDialogos(AddressOf AbrirCSV, Sub(d) EligeArchivo(d, Ruta))
		Dim MiTabla As Tabla = EnPrograma(Function() Acciones.TablaVisible(Principal()))
		Assert.Equal(Ruta, MiTabla.Text)
		' The row count excludes the new blank row, so the two data rows give 2.
		Assert.Equal("Número de Filas: 2", MiTabla.toolStripStatusLabel1.Text)
		Assert.Equal("Número de Columnas: 5", MiTabla.toolStripStatusLabel2.Text)
		Assert.Equal(Color.FromArgb(236, 233, 216), MiTabla.DGV_MAIN.Columns(4).HeaderCell.Style.BackColor)
		Assert.Contains("Guardar CSV", BotonesHabilitados())
		Assert.Contains("Transformaciones", BotonesHabilitados())

		Dim Mensaje As String = Nothing
		' Opening a path that a table already shows brings up a message instead of a second table;
		' its title is what gets returned.
		ConDialogos(AddressOf AbrirCSV, Sub(d) EligeArchivo(d, Ruta), Sub(d) Mensaje = Cierra(d))
		Assert.Equal("Hoja de Cálculo Geográfica", Mensaje)
		' An empty file also brings up a message and opens no table, so exactly one table stays
		' visible.
		ConDialogos(AddressOf AbrirCSV, Sub(d) EligeArchivo(d, ArchivoTemporal("")), Sub(d) d.Close())
		Assert.Equal(1, TablasVisibles())
	End Sub

	<Fact>
	Public Sub CerrarUnaTablaYCerrarVentanasHabilitanLosBotonesSegunLasTablasAbiertas()
		Dim Primera As Tabla = AbreTabla(Puntos)
		AbreTabla(Puntos)
		EnPrograma(Sub() Principal().VentanaToolStripMenuItemClick(Nothing, EventArgs.Empty))
		' After the Ventana menu arranges the windows, both tables share the same Top, so the
		' count of distinct values is 1.
		Assert.Equal(EnPrograma(Function() Principal().MdiChildren.Where(Function(f) f.Visible).Select(Function(f) f.Top).Distinct().Count()), 1)
		' With one of two tables still open, the buttons that need a table stay enabled.
		EnPrograma(Sub() Primera.Close())
		Assert.Contains("Guardar CSV", BotonesHabilitados())
		EnPrograma(Sub() Principal().CerrarVentanasToolStripMenuItemClick(Nothing, EventArgs.Empty))
		' With no tables left, only these three toolbar buttons remain enabled, in toolbar order.
		Assert.Equal({"Abrir CSV", "Configuración Elipsoides y Datums", "Acerca de"}, BotonesHabilitados())
		Assert.Equal(0, TablasVisibles())
	End Sub

	<Fact>
	Public Sub GuardarEscribeLaCabeceraYLasFilasSinLaFilaNueva()
		AbreTabla(Puntos)
		Dim Salida As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".csv")
		ConDialogos(Sub() Principal().ToolStripButton2Click(Nothing, EventArgs.Empty), Sub(d) EligeArchivo(d, Salida))
		' WriteAllLines ends lines with CRLF, so they are turned into LF before comparing; the new
		' blank row must not appear as an extra line.
		Assert.Equal(Puntos, IO.File.ReadAllText(Salida).Replace(vbCrLf, vbLf))
	End Sub

	<Fact>
	Public Sub ColumnaGradoMinutoSegundoConvierteLoEscritoTambienEnFilasAgregadas()
		Dim MiTabla As Tabla = AbreTabla(Puntos)
		Dim AgregarColumna As Action = Sub() Principal().ToolStripButton3Click(Nothing, EventArgs.Empty)
		ConDialogos(AgregarColumna, Sub(d)
			CType(d, ColumnaNueva).textBox1.Text = "Grados"
			CType(d, ColumnaNueva).comboBox1.SelectedItem = "GradoMinutoSegundo"
			CType(d, ColumnaNueva).Button1Click(Nothing, EventArgs.Empty)
		End Sub)
		Assert.Equal("Número de Columnas: 6", MiTabla.toolStripStatusLabel2.Text)
		Assert.Equal(Color.FromArgb(236, 233, 216), MiTabla.DGV_MAIN.Columns(5).HeaderCell.Style.BackColor)
		' 12.5 degrees is 12 degrees, 0.5 × 60 = 30 minutes and 0 seconds.
		Escribe(MiTabla, 5, 0, "12.5")
		Assert.Equal("12 30 0", MiTabla.DGV_MAIN(5, 0).Value)

		' The insert button adds a blank row at the current row 0, so the earlier value moves down
		' to row 1.
		EnPrograma(Sub() Principal().ToolStripButton4Click(Nothing, EventArgs.Empty))
		' The inserted row takes its style from the column's cell template, so it converts too:
		' 0.25 × 60 = 15 minutes.
		Escribe(MiTabla, 5, 0, "-33.25")
		Assert.Equal("-33 15 0", MiTabla.DGV_MAIN(5, 0).Value)
		Assert.Equal("12 30 0", MiTabla.DGV_MAIN(5, 1).Value)

		' Sin nombre avisa y el diálogo sigue abierto; Cancelar no agrega la columna
		Dim Mensaje As String = Nothing
		' The first answer clicks Accept through BeginInvoke so the warning box it opens does not
		' block the test; the third answer finds the column dialog again, because the warning box
		' is excluded as the previous dialog.
		ConDialogos(AgregarColumna,
			Sub(d) d.BeginInvoke(Sub() CType(d, ColumnaNueva).Button1Click(Nothing, EventArgs.Empty)),
			Sub(d) Mensaje = Cierra(d),
			Sub(d) d.Controls.OfType(Of Button).First(Function(Boton) Boton.Text = "Cancelar").PerformClick())
		Assert.Equal("Hoja de Cálculo Geográfica", Mensaje)
		Assert.Equal(6, MiTabla.DGV_MAIN.ColumnCount)
	End Sub

	<Fact>
	Public Sub FilasYColumnasSeAgreganYBorranSinTocarLaFilaNueva()
		Dim MiTabla As Tabla = AbreTabla("A,B" & vbLf & "1,2" & vbLf & "3,4" & vbLf & "5,6" & vbLf)
		Dim Dgv As DataGridView = MiTabla.DGV_MAIN
		EnPrograma(Sub()
			' The current cell is on row 1, so the blank row goes in at index 1 and pushes "3"
			' down to index 2.
			Dgv.CurrentCell = Dgv(0, 1)
			Principal().ToolStripButton4Click(Nothing, EventArgs.Empty)
		End Sub)
		Assert.Equal("Número de Filas: 4", MiTabla.toolStripStatusLabel1.Text)
		Assert.Null(Dgv(0, 1).Value)
		Assert.Equal("3", Dgv(0, 2).Value)

		' Las filas seleccionadas, salvo la nueva
		EnPrograma(Sub()
			' Selecting the new row too checks that BorraFilasSeleccionadas skips it and removes
			' only row 0 ("1").
			Dgv.Rows(0).Selected = True
			Dgv.Rows(Dgv.NewRowIndex).Selected = True
			Principal().ToolStripButton6Click(Nothing, EventArgs.Empty)
		End Sub)
		Assert.Equal("Número de Filas: 3", MiTabla.toolStripStatusLabel1.Text)
		Assert.Null(Dgv(0, 0).Value)

		' Sin selección, la fila de la celda actual; en la fila nueva no borra nada
		For Each Fila As Integer In {3, 0}
			EnPrograma(Sub()
				Dgv.CurrentCell = Dgv(1, Fila)
				Dgv.ClearSelection()
				Principal().ToolStripButton6Click(Nothing, EventArgs.Empty)
			End Sub)
		Next
		Assert.Equal("Número de Filas: 2", MiTabla.toolStripStatusLabel1.Text)
		Assert.Equal("3", Dgv(0, 0).Value)

		' The column of the current cell, B, is deleted, because the loop left the current cell in
		' column 1.
		EnPrograma(Sub() Principal().ToolStripButton5Click(Nothing, EventArgs.Empty))
		Assert.Equal("Número de Columnas: 1", MiTabla.toolStripStatusLabel2.Text)
		Assert.Equal("A", Dgv.Columns(0).Name)
	End Sub

	<Fact>
	Public Sub FormatoColumnaPasaDeDecimalAGradoMinutoSegundoYVuelve()
		Dim MiTabla As Tabla = AbreTabla("Nombre,Lat" & vbLf & "P1,40.5" & vbLf & "P2,abc" & vbLf & "P3," & vbLf & "P4,30.2" & vbLf & "P5,-0.5" & vbLf & "P6,40.19999999" & vbLf)
		Dim Dgv As DataGridView = MiTabla.DGV_MAIN
		FormatoColumna(MiTabla, 1)
		' P3 stays empty; -0.5 keeps its sign with zero degrees; 40.19999999 gives 11 minutes and
		' about 59.99996 seconds, which rounds to 60.000 and carries over to 12 minutes.
		Assert.Equal({"40 30 0.000", "ER: FORM", "", "30 12 0.000", "-0 30 0.000", "40 12 0.000"},
			{Dgv(1, 0).Value, Dgv(1, 1).Value, Dgv(1, 2).Value, Dgv(1, 3).Value, Dgv(1, 4).Value, Dgv(1, 5).Value})
		Assert.Equal(VariablesGlobales.ColorColumnaGradoMinutoSegundo, Dgv(1, 0).Style.BackColor)
		' The new row is also coloured because PintarColumna sets the column's cell template as
		' well as the existing cells.
		Assert.Equal(VariablesGlobales.ColorColumnaGradoMinutoSegundo, Dgv(1, Dgv.NewRowIndex).Style.BackColor)

		FormatoColumna(MiTabla, 1)
		' Converting back gives numbers rather than text, and only cells that converted are
		' checked.
		Assert.Equal({40.5, -0.5}, {Dgv(1, 0).Value, Dgv(1, 4).Value})
		Assert.True(Dgv(1, 0).Style.BackColor.IsEmpty)
		' The column is now unmarked, so typed text is kept as it is.
		Escribe(MiTabla, 1, 0, "12.5")
		Assert.Equal("12.5", Dgv(1, 0).Value)
	End Sub

	<Fact>
	Public Sub AGradoMinutoSegundoMarcaSoloColumnasConGrados()
		Dim MiTabla As Tabla = AbreTabla("Lat,Nombre" & vbLf & "40 30 0,P1" & vbLf)
		Dim Dgv As DataGridView = MiTabla.DGV_MAIN
		' The current cell starts in column 0, whose value is already in degrees, minutes and
		' seconds, so that column gets marked.
		EnPrograma(Sub() MiTabla.TransformaAGradoMinutoSegundoToolStripMenuItemClick(Nothing, EventArgs.Empty))
		Assert.Equal(VariablesGlobales.ColorColumnaGradoMinutoSegundo, Dgv(0, 0).Style.BackColor)

		EnPrograma(Sub() Dgv.CurrentCell = Dgv(1, 0))
		' On the Nombre column a message box opens and is closed, and the column stays unmarked.
		ConDialogos(Sub() MiTabla.TransformaAGradoMinutoSegundoToolStripMenuItemClick(Nothing, EventArgs.Empty), Sub(d) d.Close())
		Assert.True(Dgv(1, 0).Style.BackColor.IsEmpty)
	End Sub

	<Fact>
	Public Sub LaCajaDeDireccionSoloLlevaACeldasDeLaTablaYLaDeValorEscribeEnLaActual()
		Dim MiTabla As Tabla = AbreTabla(Puntos)
		' Las dos cajas tienen el ancho diseñado (Mono les daba el de su texto)
		Assert.Equal({100, 200}, EnPrograma(Function() {MiTabla.toolStripTextBox1.TextBox.Width, MiTabla.toolStripTextBox2.TextBox.Width}))
		' F is the 1-based row and C the 1-based column; a row past the data (F3 is the new row
		' here), a missing column or non-numeric parts leave the current cell and the box at
		' F2:C1.
		For Each Direccion As String In {"F2:C1", "F99:C1", "F3:C1", "F1:C9", "Fa:Cb"}
			EnPrograma(Sub()
				MiTabla.toolStripTextBox1.Text = Direccion
				MiTabla.MOVER_CELDA_SELECCION(Nothing, Enter)
			End Sub)
			Assert.Equal("F2:C1", MiTabla.toolStripTextBox1.Text)
		Next
		' También con la dirección vacía o mal escrita
		For Each Direccion As String In {"F2:C1", "", "Fa:Cb"}
			EnPrograma(Sub()
				MiTabla.toolStripTextBox1.Text = Direccion
				MiTabla.toolStripTextBox2.Text = "P9" & Direccion
				MiTabla.MODIFICAR_VALOR_DGV(Nothing, Enter)
			End Sub)
			Assert.Equal("P9" & Direccion, MiTabla.DGV_MAIN(0, 1).Value)
		Next
	End Sub
End Class
