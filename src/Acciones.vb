''' <summary>
''' Acciones que unen los formularios con los archivos CSV y con los cálculos geográficos.
''' </summary>
Public Module Acciones

#Region "Sistema"

	'CARGA LAS RUTAS DE LOS ARCHIVOS DEL SISTEMA Y SU CONFIGURACIÓN
	Public Sub CargaInicial()
		' La carpeta del programa; es la de Application.StartupPath salvo cuando otro proceso lo aloja (las pruebas)
		Dim Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
		RutaElipsoide = IO.Path.Combine(Carpeta, "Elipsoides.csv")
		RutaDatum = IO.Path.Combine(Carpeta, "Datums.csv")
		RutaZona = IO.Path.Combine(Carpeta, "Zonas.csv")
		ArchivoSistemaConfiguracion = IO.Path.Combine(Carpeta, "SistemaConfiguracion.csv")

		' Segunda línea del archivo: número de decimales y color de las columnas GradoMinutoSegundo
		Dim Campos As String() = LeeFilasCSV(ArchivoSistemaConfiguracion)(1)
		NumDecimalesSistema = CInt(Campos(0))
		ColorColumnaGradoMinutoSegundoSistema = ColorTranslator.FromHtml(Campos(1))
		NumDecimales = NumDecimalesSistema
		ColorColumnaGradoMinutoSegundo = ColorColumnaGradoMinutoSegundoSistema
		NumFormTabla = 0
	End Sub

	'HABILITA LOS BOTONES Y MENÚS QUE NECESITAN UNA TABLA ABIERTA
	Public Sub HabilitaInhabilitaBotones(ByVal MiMainForm As MainForm)
		Dim Elementos As ToolStripItem() = {MiMainForm.ToolStripButton2, MiMainForm.ToolStripButton3, MiMainForm.ToolStripButton4, _
			MiMainForm.ToolStripButton5, MiMainForm.ToolStripButton6, MiMainForm.toolStripButton10, MiMainForm.ToolStripButton8, _
			MiMainForm.guardarCSVToolStripMenuItem, MiMainForm.insertarColumnaToolStripMenuItem, MiMainForm.insertarFilaToolStripMenuItem, _
			MiMainForm.borrarColumnaToolStripMenuItem1, MiMainForm.borrarFilaToolStripMenuItem1, MiMainForm.ediciónColumnaToolStripMenuItem, _
			MiMainForm.transformaciónCoordenadasToolStripMenuItem}
		For Each Elemento As ToolStripItem In Elementos
			Elemento.Enabled = VariablesGlobales.NumFormTabla > 0
		Next
	End Sub

	'TABLA ACTIVA DENTRO DE LA VENTANA PRINCIPAL
	Public Function TablaVisible(ByVal MiMainForm As MainForm) As Tabla
		Return MiMainForm.ActiveMdiChild
	End Function

	'TABLA ACTIVA, PARA QUIEN NO TIENE LA VENTANA PRINCIPAL (LA PRIMERA ABIERTA)
	Public Function MiTablaActiva() As Tabla
		Return TablaVisible(Application.OpenForms.Item(0))
	End Function

	'PATRÓN DE FORMATO CON EL NÚMERO DE DECIMALES INDICADO
	Public Function FormatoDecimales(ByVal Decimales As Integer) As String
		If Decimales <= 0 Then
			Return "0"
		End If
		Return "0." & New String("0"c, Decimales)
	End Function

#End Region 'Sistema

#Region "Archivos CSV"

	'DEVUELVE LA RUTA ELEGIDA PARA ABRIR, "" SI SE CANCELA
	Public Function AbrirCSV(ByVal Dialogo As OpenFileDialog) As String
		Dialogo.Filter = "Archivos CSV (*.csv)|*.csv"
		Dialogo.FileName = ""
		If Dialogo.ShowDialog() = DialogResult.OK Then
			Return Dialogo.FileName
		End If
		Return ""
	End Function

	'DEVUELVE LA RUTA ELEGIDA PARA GUARDAR, "" SI SE CANCELA
	Public Function GuardarArchivoCSV(ByVal Dialogo As SaveFileDialog) As String
		Dialogo.Filter = "Archivos CSV (*.csv)|*.csv"
		Dialogo.FileName = ""
		If Dialogo.ShowDialog() = DialogResult.OK Then
			Return Dialogo.FileName
		End If
		Return ""
	End Function

	'INDICA SI UNA TABLA ABIERTA YA MUESTRA ESE ARCHIVO
	Public Function ArchivoAbierto(ByVal Ruta As String) As Boolean
		For Each MiForm As Form In Application.OpenForms
			If TypeOf MiForm Is Tabla AndAlso MiForm.Text = Ruta Then
				Return True
			End If
		Next
		Return False
	End Function

	'CARGA EL ARCHIVO EN LA TABLA: LA PRIMERA LÍNEA NOMBRA LAS COLUMNAS, CADA LÍNEA SIGUIENTE ES UNA FILA
	Public Sub LeeCSV(ByVal Ruta As String, ByVal MiDGV As DataGridView)
		MiDGV.Columns.Clear()
		Dim Filas As List(Of String()) = LeeFilasCSV(Ruta)
		If Filas.Count = 0 Then
			Exit Sub
		End If
		For Each Nombre As String In Filas(0)
			InsertaColumna(Nombre, MiDGV)
		Next
		For Each Campos As String() In Filas.Skip(1)
			MiDGV.Rows.Add(Campos)
		Next
	End Sub

	Public Sub GuardarCSV(ByVal Ruta As String, ByVal MiTabla As Tabla)
		EscribeCSV(Ruta, MiTabla.DGV_MAIN)
	End Sub

	'GUARDA LA TABLA DEL ARCHIVO DE SISTEMA INDICADO (ELIPSOIDES, DATUMS O ZONAS)
	Public Sub GuardarCSVSISTEMA(ByVal Ruta As String, ByVal MiForm As ConfiguracionElipsoide_Datum)
		If Ruta = VariablesGlobales.RutaElipsoide Then
			EscribeCSV(Ruta, MiForm.DGVELIPSOIDE)
		ElseIf Ruta = VariablesGlobales.RutaDatum Then
			EscribeCSV(Ruta, MiForm.DGVDATUM)
		ElseIf Ruta = VariablesGlobales.RutaZona Then
			EscribeCSV(Ruta, MiForm.DGVZONAS)
		End If
	End Sub

	' Filas del archivo separadas en campos; ninguna si el archivo no existe
	Private Function LeeFilasCSV(ByVal Ruta As String) As List(Of String())
		Dim Filas As New List(Of String())
		If IO.File.Exists(Ruta) Then
			For Each Linea As String In IO.File.ReadAllLines(Ruta)
				Filas.Add(Linea.Split(","c))
			Next
		End If
		Return Filas
	End Function

	' Escribe la cabecera y cada fila confirmada, nunca la fila nueva en blanco
	Private Sub EscribeCSV(ByVal Ruta As String, ByVal MiDGV As DataGridView)
		MiDGV.EndEdit()
		Dim Lineas As New List(Of String)
		Lineas.Add(String.Join(",", MiDGV.Columns.Cast(Of DataGridViewColumn).Select(Function(Columna) Columna.HeaderText)))
		For Each Fila As DataGridViewRow In MiDGV.Rows
			If Not Fila.IsNewRow Then
				Lineas.Add(String.Join(",", Fila.Cells.Cast(Of DataGridViewCell).Select(Function(Celda) Convert.ToString(Celda.Value))))
			End If
		Next
		IO.File.WriteAllLines(Ruta, Lineas)
	End Sub

#End Region 'Archivos CSV

#Region "Edición de la tabla"

	Public Sub InsertaColumna(ByVal Nombre As String, ByVal MiDGV As DataGridView)
		MiDGV.Columns.Add(Nombre, Nombre)
	End Sub

	'PINTA LA COLUMNA; EL COLOR MARCA EL FORMATO GRADOMINUTOSEGUNDO, TAMBIÉN EN LAS FILAS QUE SE AGREGUEN
	Public Sub PintarColumna(ByVal Columna As Integer, ByVal MiColor As Color, ByVal MiDGV As DataGridView)
		MiDGV.Columns(Columna).CellTemplate.Style.BackColor = MiColor
		For Each Fila As DataGridViewRow In MiDGV.Rows
			Fila.Cells(Columna).Style.BackColor = MiColor
		Next
	End Sub

	Public Sub BotonInsertarColumna(ByVal MiTabla As Tabla)
		FormColumna.textBox1.Text = ""
		FormColumna.comboBox1.SelectedIndex = -1
		FormColumna.ShowDialog()
		MiTabla.ColorEncabezadoColumnas()
	End Sub

	Public Sub BotonInsertarFila(ByVal MiTabla As Tabla)
		MiTabla.DGV_MAIN.Rows.Insert(MiTabla.DGV_MAIN.CurrentCell.RowIndex, 1)
		MiTabla.toolStripStatusLabel1.Text = "Número de Filas: " & MiTabla.DGV_MAIN.RowCount - 1
	End Sub

	Public Sub BotonBorrarColumna(ByVal MiTabla As Tabla)
		MiTabla.DGV_MAIN.Columns.RemoveAt(MiTabla.DGV_MAIN.CurrentCell.ColumnIndex)
		MiTabla.toolStripStatusLabel2.Text = "Número de Columnas: " & MiTabla.DGV_MAIN.Columns.Count
	End Sub

	Public Sub BotonBorrarFilas(ByVal MiTabla As Tabla)
		BorraFilasSeleccionadas(MiTabla.DGV_MAIN)
		MiTabla.toolStripStatusLabel1.Text = "Número de Filas: " & MiTabla.DGV_MAIN.RowCount - 1
		MiTabla.toolStripStatusLabel3.Text = "Filas Seleccionadas: " & MiTabla.DGV_MAIN.SelectedRows.Count
	End Sub

	' Borra las filas seleccionadas, o la de la celda actual si no hay ninguna; nunca la fila nueva
	Private Sub BorraFilasSeleccionadas(ByVal MiDGV As DataGridView)
		Dim Filas As New List(Of DataGridViewRow)(MiDGV.SelectedRows.Cast(Of DataGridViewRow))
		If Filas.Count = 0 AndAlso MiDGV.CurrentCell IsNot Nothing Then
			Filas.Add(MiDGV.CurrentCell.OwningRow)
		End If
		For Each Fila As DataGridViewRow In Filas
			If Not Fila.IsNewRow Then
				MiDGV.Rows.Remove(Fila)
			End If
		Next
	End Sub

	'CAMBIA LA COLUMNA ACTUAL ENTRE GRADOMINUTOSEGUNDO Y SIN FORMATO (GRADOS DECIMALES)
	Public Sub BotonFormatoColumna()
		Dim MiDGV As DataGridView = MiTablaActiva().DGV_MAIN
		Dim Columna As Integer = MiDGV.CurrentCell.ColumnIndex
		Dim EsGradoMinutoSegundo As Boolean = MiDGV.CurrentCell.Style.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo
		For Each Fila As DataGridViewRow In MiDGV.Rows
			Dim Celda As DataGridViewCell = Fila.Cells(Columna)
			If Not Fila.IsNewRow AndAlso Convert.ToString(Celda.Value) <> "" Then
				Try
					If EsGradoMinutoSegundo Then
						Celda.Value = CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(Celda.Value)
					Else
						Celda.Value = CalculosGeograficos.TransformaCoordNoFormato_GeoFormato(Celda.Value)
					End If
				Catch
					Celda.Value = "ER: FORM"
				End Try
			End If
		Next
		PintarColumna(Columna, If(EsGradoMinutoSegundo, Color.Empty, VariablesGlobales.ColorColumnaGradoMinutoSegundo), MiDGV)
	End Sub

#End Region 'Edición de la tabla

#Region "Elipsoides, Datums y Zonas"

	'LLENA LA VENTANA DE CÁLCULOS CON LAS COLUMNAS DE LA TABLA, LOS DATUMS Y LAS ZONAS
	Public Sub BotonVentanaCalculos(ByVal MiTabla As Tabla)
		Dim Columnas As ComboBox() = {FormCalculos.comboBox1, FormCalculos.comboBox2, FormCalculos.comboBox7, FormCalculos.comboBox8}
		For Each Lista As ComboBox In Columnas
			Lista.Items.Clear()
			For Each Columna As DataGridViewColumn In MiTabla.DGV_MAIN.Columns
				Lista.Items.Add(Columna.Name)
			Next
		Next
		For Each Lista As ComboBox In {FormCalculos.comboBox4, FormCalculos.comboBox5}
			Lista.Items.Clear()
			Lista.Items.AddRange(NombresCSV(VariablesGlobales.RutaDatum))
		Next
		For Each Lista As ComboBox In {FormCalculos.comboBox9, FormCalculos.comboBox10}
			Lista.Items.Clear()
			Lista.Items.AddRange(NombresCSV(VariablesGlobales.RutaZona))
		Next
		FormCalculos.ShowDialog()
	End Sub

	'BORRA LA FILA SELECCIONADA DE LA PESTAÑA ACTIVA
	Public Sub BotonBorrarElipsoideDatumZona(ByVal MiForm As ConfiguracionElipsoide_Datum)
		BorraFilasSeleccionadas(MiForm.tabControl1.SelectedTab.Controls.OfType(Of DataGridView).First())
	End Sub

	Public Function DatosElipsoide(ByVal Nombre As String) As ElipsoideObj
		Dim Campos As String() = BuscaFilaCSV(VariablesGlobales.RutaElipsoide, Nombre)
		DatosElipsoide = Nothing
		If Campos IsNot Nothing Then
			DatosElipsoide.Nombre = Campos(0)
			DatosElipsoide.a = Val(Campos(1))
			DatosElipsoide.f_inv = Val(Campos(2))
		End If
	End Function

	Public Function DatosDatum(ByVal Nombre As String) As DatumObj
		Dim Campos As String() = BuscaFilaCSV(VariablesGlobales.RutaDatum, Nombre)
		DatosDatum = Nothing
		If Campos IsNot Nothing Then
			DatosDatum.Nombre = Campos(0)
			DatosDatum.dX = Val(Campos(2))
			DatosDatum.dY = Val(Campos(3))
			DatosDatum.dZ = Val(Campos(4))
		End If
	End Function

	Public Function DatosZona(ByVal Nombre As String) As ZonaObj
		Dim Campos As String() = BuscaFilaCSV(VariablesGlobales.RutaZona, Nombre)
		DatosZona = Nothing
		If Campos IsNot Nothing Then
			DatosZona.Nombre = Campos(0)
			DatosZona.MC = Val(Campos(1))
			DatosZona.OrigenLatitud = Val(Campos(2))
			DatosZona.FactorEscala = Val(Campos(3))
			DatosZona.FalsoEste = Val(Campos(4))
			DatosZona.FalsoNorte = Val(Campos(5))
		End If
	End Function

	'NOMBRE DEL ELIPSOIDE DEL DATUM
	Public Function BuscaElipsoide(ByVal NombreDatum As String) As String
		Dim Campos As String() = BuscaFilaCSV(VariablesGlobales.RutaDatum, NombreDatum)
		If Campos Is Nothing Then
			Return ""
		End If
		Return Campos(1)
	End Function

	' Campos de la fila cuyo primer campo es el nombre, sin la cabecera; Nothing si no está
	Private Function BuscaFilaCSV(ByVal Ruta As String, ByVal Nombre As String) As String()
		Return LeeFilasCSV(Ruta).Skip(1).FirstOrDefault(Function(Campos) Campos(0) = Nombre)
	End Function

	' Primer campo de cada fila, sin la cabecera
	Private Function NombresCSV(ByVal Ruta As String) As String()
		Return LeeFilasCSV(Ruta).Skip(1).Select(Function(Campos) Campos(0)).ToArray()
	End Function

#End Region 'Elipsoides, Datums y Zonas

End Module
