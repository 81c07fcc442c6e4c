Public Partial Class ConfiguracionSistema
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
		
		numericUpDown1.Value = VariablesGlobales.NumDecimales
		panel1.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo
	End Sub
	
	'ELEGIR EL COLOR DE LAS COLUMNAS GRADOMINUTOSEGUNDO
	Public Sub Button3Click(sender As Object, e As EventArgs)
		colorDialog1.Color = panel1.BackColor
		If colorDialog1.ShowDialog() = DialogResult.OK Then
			panel1.BackColor = colorDialog1.Color
		End If
	End Sub
	
	''' <summary>
	''' Guarda la configuración y vuelve a pintar con el color nuevo las columnas marcadas con el
	''' anterior, para que sigan marcadas.
	''' </summary>
	Public Sub Button1Click(sender As Object, e As EventArgs)
		Dim ColorAnterior As Color = VariablesGlobales.ColorColumnaGradoMinutoSegundo
		
		NumDecimales = CInt(numericUpDown1.Value)
		NumDecimalesSistema = NumDecimales
		ColorColumnaGradoMinutoSegundo = panel1.BackColor
		ColorColumnaGradoMinutoSegundoSistema = ColorColumnaGradoMinutoSegundo
		IO.File.WriteAllLines(ArchivoSistemaConfiguracion, {"NumDecimales,ColorColumnaGradoMinutoSegundo", _
			NumDecimales & "," & ColorTranslator.ToHtml(ColorColumnaGradoMinutoSegundo)})
		
		For Each MiForm As Form In Application.OpenForms
			If TypeOf MiForm Is Tabla Then
				Dim MiDGV As DataGridView = CType(MiForm, Tabla).DGV_MAIN
				For Each Columna As DataGridViewColumn In MiDGV.Columns
					If Columna.CellTemplate.Style.BackColor = ColorAnterior Then
						Acciones.PintarColumna(Columna.Index, ColorColumnaGradoMinutoSegundo, MiDGV)
					End If
				Next
			End If
		Next
		
		Me.Close()
	End Sub
End Class
