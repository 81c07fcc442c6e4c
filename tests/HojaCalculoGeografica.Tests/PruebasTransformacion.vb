''' <summary>
''' Los valores esperados se calcularon aparte, con la serie de Krüger para UTM y la conversión
''' cartesiana a geográfica iterada, no con CalculosGeograficos.
''' </summary>
Public Class PruebasTransformacion
	Inherits PruebaDelPrograma

	' Transformación Coordenadas: {columna X, columna Y, proyección, datum, zona} de origen y de destino
	Private Function Transforma(ByVal Origen As String(), ByVal Destino As String()) As Calculos
		' The ten values fill the origin combos and then the destination combos in the order of
		' Listas; Button1Click must close the dialog, or ConDialogos fails while it is still open.
		Dim MiCalculo As Calculos = Nothing
		ConDialogos(Sub() Principal().ToolStripButton8Click(Nothing, EventArgs.Empty), Sub(d)
			MiCalculo = CType(d, Calculos)
			Dim Listas As ComboBox() = {MiCalculo.comboBox1, MiCalculo.comboBox2, MiCalculo.comboBox3, MiCalculo.comboBox4, MiCalculo.comboBox9,
				MiCalculo.comboBox8, MiCalculo.comboBox7, MiCalculo.comboBox6, MiCalculo.comboBox5, MiCalculo.comboBox10}
			' Nothing is used for the zone of a geographic side, which leaves that combo without a
			' selection.
			Dim Valores As String() = Origen.Concat(Destino).ToArray()
			For i As Integer = 0 To Valores.Length - 1
				Listas(i).SelectedItem = Valores(i)
			Next
			MiCalculo.Button1Click(Nothing, EventArgs.Empty)
		End Sub)
		Return MiCalculo
	End Function

	''' <summary>
	''' CDbl throws if the cell holds text such as "ER: TRANSF", which fails the test.
	''' </summary>
	Private Sub Cerca(ByVal Esperado As Double, ByVal Valor As Object, ByVal Tolerancia As Double)
		Assert.InRange(CDbl(Valor), Esperado - Tolerancia, Esperado + Tolerancia)
	End Sub

	<Fact>
	Public Sub UTMAUTMEntreDatumsYMarcaLasFilasSinNumeros()
		Dim MiTabla As Tabla = AbreTabla("X,Y,E,N" & vbLf & "500000,9000000,," & vbLf & "400000,8800000,," & vbLf & "abc,8700000,," & vbLf)
		Dim MiCalculo As Calculos = Transforma({"X", "Y", "Proyectado", "PSAD56", "UTM 18S"}, {"E", "N", "Proyectado", "WGS 84", "UTM 18S"})
		' The labels show the ellipsoid of each datum, looked up through BuscaElipsoide.
		Assert.Equal("Internacional 1924", MiCalculo.label11.Text)
		Assert.Equal("WGS 84", MiCalculo.label12.Text)
		Dim Dgv As DataGridView = MiTabla.DGV_MAIN
		' Results are written with three decimals; the row with "abc" gets the error text in both
		' destination columns.
		Assert.Equal({"499767.202", "8999630.042", "399768.447", "8799632.310", "ER: TRANSF", "ER: TRANSF"},
			{Dgv(2, 0).Value, Dgv(3, 0).Value, Dgv(2, 1).Value, Dgv(3, 1).Value, Dgv(2, 2).Value, Dgv(3, 2).Value})
	End Sub

	<Fact>
	Public Sub UTMAGeograficasGeograficasAUTMYEntreGeograficas()
		Dim MiTabla As Tabla = AbreTabla("E,N,GLon,GLat,X,Y,LonG" & vbLf & "500000,9000000,-100,40,,," & vbLf & ",,-75.5,-12.25,,," & vbLf)
		Dim Dgv As DataGridView = MiTabla.DGV_MAIN
		' GLon, GLat and LonG hold numbers, so FormatoColumna turns them into degrees, minutes and
		' seconds and marks them.
		For Each Columna As Integer In {2, 3, 6}
			FormatoColumna(MiTabla, Columna)
		Next

		' A una columna marcada llega en grados, minutos y segundos; a otra, en grados decimales
		Transforma({"E", "N", "Proyectado", "PSAD56", "UTM 18S"}, {"LonG", "Y", "Geográfica", "WGS 84", Nothing})
		Assert.Equal("-75 0 7.626", Dgv(6, 0).Value)
		Cerca(-9.04990875, Dgv(5, 0).Value, 0.00000001)
		' Row 1 has empty E and N, so both outputs report the error.
		Assert.Equal({"ER: TRANSF", "ER: TRANSF"}, {Dgv(6, 1).Value, Dgv(5, 1).Value})

		' The origin columns are marked, so the values in degrees, minutes and seconds are read as
		' input.
		Transforma({"GLon", "GLat", "Geográfica", "WGS 84", Nothing}, {"X", "Y", "Proyectado", "PSAD56", "UTM 18S"})
		Assert.Equal({"445852.543", "8646116.883"}, {Dgv(4, 1).Value, Dgv(5, 1).Value})

		' Al oeste de 90° W la longitud sigue en su lado
		Transforma({"GLon", "GLat", "Geográfica", "NAD27", Nothing}, {"X", "Y", "Geográfica", "WGS 84", Nothing})
		Cerca(-100.00041762, Dgv(4, 0).Value, 0.00000001)
		Cerca(40.00000948, Dgv(5, 0).Value, 0.00000001)
	End Sub

	<Fact>
	Public Sub LaLongitudDeCartesianasConservaSuCuadrante()
		Dim Elipsoide As ElipsoideObj = Acciones.DatosElipsoide("WGS 84")
		' One longitude for each quadrant, all at latitude 30, each sent to cartesian and back.
		For Each Longitud As Double In {-100, 135, -45, 170}
			Dim Cartesianas As Coordenada_CART = CalculosGeograficos.TransfGEO_CARTES(Longitud, 30, Elipsoide)
			Dim Geograficas As Coordenada_GEO = CalculosGeograficos.TransfCARTES_GEO(Cartesianas.X_CART, Cartesianas.Y_CART, Cartesianas.Z_CART, Elipsoide)
			Cerca(Longitud, Geograficas.Longitud, 0.000000001)
		Next
	End Sub

	<Fact>
	Public Sub LosDatumsDanSuElipsoideYSusTraslaciones()
		Assert.Equal("Clarke 1866", Acciones.BuscaElipsoide("NAD27"))
		' An unknown datum gives an empty name rather than an error.
		Assert.Equal("", Acciones.BuscaElipsoide("No existe"))
		Dim Datum As DatumObj = Acciones.DatosDatum("ED50")
		Assert.Equal({-87.0, -98.0, -121.0}, {Datum.dX, Datum.dY, Datum.dZ})
		' The ED50 ellipsoid name is looked up first and then its data.
		Assert.Equal(297.0, Acciones.DatosElipsoide(Acciones.BuscaElipsoide("ED50")).f_inv)
	End Sub

	<Fact>
	Public Sub ElDialogoDeElipsoidesDatumsYZonasGuardaYBorraFilas()
		' The test writes to the system files, so their text is kept here and written back in
		' Finally.
		Dim Datums As String = IO.File.ReadAllText(VariablesGlobales.RutaDatum)
		Dim Zonas As String = IO.File.ReadAllText(VariablesGlobales.RutaZona)
		Try
			Dim Filas As Integer() = Nothing
			Dim Nombres As String() = Nothing
			ConDialogos(Sub() Principal().ElipsoideDatumsZonaToolStripMenuItemClick(Nothing, EventArgs.Empty), Sub(d)
				Dim Configuracion As ConfiguracionElipsoide_Datum = CType(d, ConfiguracionElipsoide_Datum)
				' RowCount - 1 leaves out each grid's new blank row.
				Filas = {Configuracion.DGVELIPSOIDE.RowCount - 1, Configuracion.DGVDATUM.RowCount - 1, Configuracion.DGVZONAS.RowCount - 1}
				Configuracion.DGVDATUM.Rows.Add("SIRGAS", "GRS 80", "1", "2", "3")
				' This saves the datum grid; the check on the file below shows that the SIRGAS row
				' was written at the end.
				Configuracion.ToolStripButton3Click(Nothing, EventArgs.Empty)
				Configuracion.tabControl1.SelectedTab = Configuracion.tabPage2
				' The delete button acts on the grid of the selected tab, here the datum tab, so
				' row 1 goes and the other three datums remain.
				Configuracion.DGVDATUM.Rows(1).Selected = True
				Configuracion.ToolStripButton4Click(Nothing, EventArgs.Empty)
				Nombres = Configuracion.DGVDATUM.Rows.Cast(Of DataGridViewRow).Where(Function(Fila) Not Fila.IsNewRow).Select(Function(Fila) CStr(Fila.Cells(0).Value)).ToArray()
				d.Close()
			End Sub)
			Assert.Equal({4, 4, 4}, Filas)
			Assert.Equal({"WGS 84", "PSAD56", "NAD27", "SIRGAS"}, Nombres)
			Assert.EndsWith("SIRGAS,GRS 80,1,2,3", IO.File.ReadAllText(VariablesGlobales.RutaDatum).TrimEnd())

			AbreTabla("X,Y" & vbLf & "1,2" & vbLf)
			ConDialogos(Sub() Principal().ToolStripButton8Click(Nothing, EventArgs.Empty), Sub(d)
				' The datum lists are filled from the file each time the window opens, so the
				' saved row appears.
				Nombres = CType(d, Calculos).comboBox4.Items.Cast(Of String).ToArray()
				d.Close()
			End Sub)
			Assert.Contains("SIRGAS", Nombres)

			' Con un archivo vacío el diálogo no se abre y la ventana principal sigue disponible
			IO.File.WriteAllText(VariablesGlobales.RutaZona, "")
			' The wait succeeds only if the click handler returns, which it would not do while a
			' modal dialog was open.
			Assert.True(Principal().BeginInvoke(Sub() Principal().ElipsoideDatumsZonaToolStripMenuItemClick(Nothing, EventArgs.Empty)).AsyncWaitHandle.WaitOne(5000))
			Assert.True(EnPrograma(Function() Principal().Enabled))
		Finally
			IO.File.WriteAllText(VariablesGlobales.RutaDatum, Datums)
			IO.File.WriteAllText(VariablesGlobales.RutaZona, Zonas)
		End Try
	End Sub
End Class
