Imports System.Windows.Forms

Public Partial Class Calculos
	
	Public Sub New()
		''
		''The Me.InitializeComponent call is required for Windows Forms designer support.
		''
		Me.InitializeComponent
		
	End Sub
	
	''' <summary>
	''' The mode is chosen by the exact texts of comboBox3 and comboBox6. If either is empty or
	''' holds other text, no branch runs and the dialog closes without writing anything.
	''' </summary>
	Public Sub Button1Click(sender As Object, e As EventArgs)
		Dim Ddatum,DdatumDest as DatumObj
		Dim Delipsoide,DelipsoideDest as ElipsoideObj
		Dim Dzona,DzonaDest as ZonaObj
		Dim miTabla as Tabla			' Objeto Tabla del formulario activo en la ventana del documento
		miTabla=MiTablaActiva

		' The source ellipsoid comes from label11's text, not from a combo. Only
		' ComboBox4SelectedIndexChanged sets that label, so if no datum was ever selected it still
		' holds "...".
		Delipsoide=DatosElipsoide(label11.Text)
		Ddatum=DatosDatum(comboBox4.Text)
		' The zone is read even when the source is geographic and comboBox9 is hidden. Only the
		' projected-source branches use it.
		Dzona=DatosZona(comboBox9.Text)

		DelipsoideDest=DatosElipsoide(label12.text)
		DdatumDest=DatosDatum(comboBox5.Text)
		DzonaDest=DatosZona(comboBox10.Text)

		Dim Cartesianas As VariablesGlobales.Coordenada_CART			' Coordenas Cartesianas del datum origen
		Dim CartesianasDest As VariablesGlobales.Coordenada_CART      ' Coordenas Cartesianas del datum destino
		Dim UTM As VariablesGlobales.Coordenada_UTM					' COordenadas UTM del datum destino
		Dim GeoTransf as VariablesGlobales.Coordenada_GEO
		Dim GeoFinal As VariablesGlobales.Coordenada_GEO				' Coordenadas Geográficas del datum destino

		' Dependiendo de si cambia el datum origen o destino puede tener un proceso de conversión diferentes
		' Analizaremos todos los casos de proyección y pasar las coordenadas a coordenadas geograficas en el datum origen
		' Si el datum origen es cartesiana las convertimos a geograficas
		' Si en el datum destino es cartesiana las convertimos a planas (utm)
		' NOTA: A las UTM habría que obtenerle el uso de huso

		If comboBox3.Text="Proyectado" And comboBox6.Text="Proyectado" Then
			' El sistema de referencia de origen y destino esta proyectado
			' Convertimos primeras las coordenadas (x,y) a coordenadas geográficas en el sistema
			' de referencia de origen
			For fila as Integer = 0 To miTabla.DGV_MAIN.RowCount-2
				' A row is converted only when both source cells pass IsNumeric. Otherwise both
				' destination cells get the "ER: TRANSF" marker, replacing whatever they held.
				If isnumeric(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value) and _
					Isnumeric(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value) Then
					' Siempre hay que usar la zona de orig
					GeoTransf=CalculosGeograficos.TransfUTM_GEO(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value,miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value,Delipsoide,Dzona)
					' The datum shift works on cartesian coordinates. Each row therefore goes UTM
					' to geographic on the source ellipsoid and zone, then to cartesian, then
					' shifted to the destination datum, then back to geographic on the destination
					' ellipsoid.
					Cartesianas=CalculosGeograficos.TransfGEO_CARTES(GeoTransf.Longitud,GeoTransf.Latitud,Delipsoide)		' Convertimos las coordenadas Geogáficas en Cartesianas
					CartesianasDest=CalculosGeograficos.TransfDATUM(Cartesianas,Ddatum,DdatumDest)										' Pasamos las coordenadas de un Datum a otro
					GeoFinal=CalculosGeograficos.TransfCARTES_GEO(CartesianasDest.X_CART,CartesianasDest.Y_CART,CartesianasDest.Z_CART,DelipsoideDest)	' Convertimos coordenadas cartesianas en Geograficas
					' Convertimos las coordenadas geográficas en UTM para volcarlas a la tabla
					UTM=CalculosGeograficos.TransfGEO_UTM(GeoFinal.Longitud,GeoFinal.Latitud,DelipsoideDest,DzonaDest)
					' Añadimos los datos a la columna destino. Es en proyección xy
					miTabla.DGV_MAIN.Item(comboBox8.SelectedItem,fila).Value=format(UTM.X_UTM,FormatoDecimales(numdecimales))
					' UTM results are stored as text formatted to numdecimales decimals, not as
					' numbers.
					miTabla.DGV_MAIN.Item(comboBox7.SelectedItem,fila).Value=format(UTM.Y_UTM,FormatoDecimales(numdecimales))
				Else
                    miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = "ER: TRANSF"
                    miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = "ER: TRANSF"
				End If
			Next fila
		ElseIf comboBox3.Text="Proyectado" And comboBox6.Text="Geográfica" Then
			' El sistema de referencia de origen esta proyectado y el de destino en geográficas
			' Convertimos primeras las coordenadas (x,y) a coordenadas geográficas en el sistema de referencia de origen
			For fila as Integer = 0 To miTabla.DGV_MAIN.RowCount-2
				If isnumeric(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value) and _
					Isnumeric(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value) Then
					' Siempre hay que usar la zona de orig
					GeoTransf=CalculosGeograficos.TransfUTM_GEO(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value,miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value,Delipsoide,Dzona)
					Cartesianas=CalculosGeograficos.TransfGEO_CARTES(GeoTransf.Longitud,GeoTransf.Latitud,Delipsoide)		' Convertimos las coordenadas Geogáficas en Cartesianas
					CartesianasDest=CalculosGeograficos.TransfDATUM(Cartesianas,Ddatum,DdatumDest)										' Pasamos las coordenadas de un Datum a otro
					GeoFinal=CalculosGeograficos.TransfCARTES_GEO(CartesianasDest.X_CART,CartesianasDest.Y_CART,CartesianasDest.Z_CART,DelipsoideDest)	' Convertimos coordenadas cartesianas en Geograficas
					' Serán columnas geográficas
					If miTabla.DGV_MAIN.Item(comboBox8.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundo Then
                        ' The colour of each destination cell decides whether it receives
                        ' degree-minute-second text or a decimal value, so rows in one column can
                        ' differ.
                        miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = CalculosGeograficos.TransformaCoordNoFormato_GeoFormato(GeoFinal.Longitud)
                    Else
                        ' Geographic results are written as unformatted Double values, unlike the
                        ' UTM branches.
                        miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = GeoFinal.Longitud
                    End If
					If miTabla.DGV_MAIN.Item(comboBox7.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundo Then
                        miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = CalculosGeograficos.TransformaCoordNoFormato_GeoFormato(GeoFinal.Latitud)
                    Else
                        miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = GeoFinal.Latitud
                    End If
				Else
                    miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = "ER: TRANSF"
                    miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = "ER: TRANSF"
				End If
			Next fila
		ElseIf comboBox3.Text="Geográfica" And comboBox6.Text="Proyectado" Then
			' NOTA: En todos lo proyectados hay que pasarle uns zona. En caso de que sean geograficos no hace falta
			' Cambiamos de unidades para obtener las geográficas
			For fila as Integer = 0 To miTabla.DGV_MAIN.RowCount-2
				' Geographic input is checked with EsFormatoGMS rather than IsNumeric. Both cells
				' must pass or the row is marked.
				If Calculosgeograficos.EsFormatoGMS(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value) and _
					Calculosgeograficos.EsFormatoGMS(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value) Then
					Dim L As Double
					' The source cell's colour decides whether its value is parsed from
					' degree-minute-second text or assigned directly. Direct assignment relies on
					' implicit conversion of the cell value to Double.
					If miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
						L=CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value)		' De grado,minuto,segundo a sistema sexagesimal						
					Else
						L=miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value
					End If
					Dim l2 as Double
					If miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
						L2=CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value)	
					Else
						l2=miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value		
					End If
					
					' The X column is passed as longitude and the Y column as latitude, matching
					' the argument order used after TransfUTM_GEO. The sheet columns must follow
					' that order.
					Cartesianas=CalculosGeograficos.TransfGEO_CARTES(L,L2,Delipsoide)		' Convertimos las coordenadas Geogáficas en Cartesianas
					CartesianasDest=CalculosGeograficos.TransfDATUM(Cartesianas,Ddatum,DdatumDest)										' Pasamos las coordenadas de un Datum a otro
					GeoFinal=CalculosGeograficos.TransfCARTES_GEO(CartesianasDest.X_CART,CartesianasDest.Y_CART,CartesianasDest.Z_CART,DelipsoideDest)	' Convertimos coordenadas cartesianas en Geograficas
					' Convertimos las coordenadas geográficas en UTM para volcarlas a la tabla
					UTM=CalculosGeograficos.TransfGEO_UTM(GeoFinal.Longitud,GeoFinal.Latitud,DelipsoideDest,DzonaDest)
					' Añadimos los datos a la columna destino. Es en proyección xy
					miTabla.DGV_MAIN.Item(comboBox8.SelectedItem,fila).Value=format(UTM.X_UTM,FormatoDecimales(numdecimales))
					miTabla.DGV_MAIN.Item(comboBox7.SelectedItem,fila).Value=format(UTM.Y_UTM,FormatoDecimales(numdecimales))
				Else
                    miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = "ER: TRANSF"
                    miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = "ER: TRANSF"
				End If
			Next
		ElseIf comboBox3.Text="Geográfica" And comboBox6.Text="Geográfica" Then		
			' NOTA: En geográficas, si no esta en decimal lo pasamos a decimal para operar
			For fila as Integer = 0 To miTabla.DGV_MAIN.RowCount-2
				If Calculosgeograficos.EsFormatoGMS(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value) and _
					Calculosgeograficos.EsFormatoGMS(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value) Then
					
					Dim L As Double
					If miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
						L=CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value)		' De grado,minuto,segundo a sistema sexagesimal						
					Else
						L=miTabla.DGV_MAIN.Item(comboBox1.SelectedItem,fila).Value
					End If
					Dim l2 as Double
					If miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
						L2=CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value)	
					Else
						l2=miTabla.DGV_MAIN.Item(comboBox2.SelectedItem,fila).Value		
					End If

					Cartesianas=CalculosGeograficos.TransfGEO_CARTES(L,L2,Delipsoide)		' Convertimos las coordenadas Geogáficas en Cartesianas
					CartesianasDest=CalculosGeograficos.TransfDATUM(Cartesianas,Ddatum,DdatumDest)										' Pasamos las coordenadas de un Datum a otro
					GeoFinal=CalculosGeograficos.TransfCARTES_GEO(CartesianasDest.X_CART,CartesianasDest.Y_CART,CartesianasDest.Z_CART,DelipsoideDest)	' Convertimos coordenadas cartesianas en Geograficas
					' Serán columnas geográficas
					If miTabla.DGV_MAIN.Item(comboBox8.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
                        miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = CalculosGeograficos.TransformaCoordNoFormato_GeoFormato(GeoFinal.Longitud)
                    Else
                        miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = GeoFinal.Longitud
                    End If
					If miTabla.DGV_MAIN.Item(comboBox7.SelectedItem,fila).Style.BackColor=ColorColumnaGradoMinutoSegundoSistema Then
                        miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = CalculosGeograficos.TransformaCoordNoFormato_GeoFormato(GeoFinal.Latitud)
                    Else
                        miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = GeoFinal.Latitud
                    End If
					
				Else
                    miTabla.DGV_MAIN.Item(comboBox8.SelectedItem, fila).Value = "ER: TRANSF"
                    miTabla.DGV_MAIN.Item(comboBox7.SelectedItem, fila).Value = "ER: TRANSF"
				End If
			Next
		End If

		' The dialog closes after any branch, including when none ran. Failed rows show only as
		' "ER: TRANSF" cells.
		Me.Close
	End Sub
	
	''' <summary>
	''' Hiding the zone combo does not clear its text, and Button1Click still reads it.
	''' </summary>
	Public Sub ComboBox3SelectedIndexChanged(sender As Object, e As EventArgs)
		If comboBox3.Text="Proyectado" Then
			comboBox9.Visible=True
			label9.Visible=True
		Else
			comboBox9.Visible=False
			label9.Visible=False
		End If
	End Sub
	
	Public Sub ComboBox6SelectedIndexChanged(sender As Object, e As EventArgs)
		If comboBox6.Text="Proyectado" Then
			comboBox10.Visible=True
			label14.Visible=True
		Else
			comboBox10.Visible=False
			label14.Visible=False
		End If
	End Sub
	
	Public Sub ComboBox4SelectedIndexChanged(sender As Object, e As EventArgs)
		' This fires only when the selected index changes. Text typed into the box without picking
		' an item leaves label11, and so the ellipsoid used for conversion, as it was.
		label11.Text=BuscaElipsoide(comboBox4.Text)
	End Sub
	
	Public Sub ComboBox5SelectedIndexChanged(sender As Object, e As EventArgs)
		label12.Text=BuscaElipsoide(comboBox5.Text)
	End Sub
	Public Sub Button2Click(sender As Object, e As EventArgs)
		Me.Close
	End Sub
End Class
