' Dialog that adds a named column to the active table's grid and colours it when
' "GradoMinutoSegundo" is chosen.
Imports System.ComponentModel
Imports System.Windows.Forms


Public Partial Class ColumnaNueva : Inherits Form
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
	End Sub
	
	Public Sub Button1Click(sender As Object, e As EventArgs)
		
		' Empty names are refused with a message and the dialog stays open.
		If textBox1.Text <> "" Then
			
			Call Acciones.InsertaColumna(textBox1.Text, Acciones.MiTablaActiva().DGV_MAIN)
			
			If comboBox1.Text = "GradoMinutoSegundo" Then
				' The colour goes to the last column, which assumes InsertaColumna appended the
				' new column there.
				Call Acciones.PintarColumna(Acciones.MiTablaActiva().DGV_MAIN.ColumnCount - 1, VariablesGlobales.ColorColumnaGradoMinutoSegundo, Acciones.MiTablaActiva().DGV_MAIN)
			Else
				
			End If
			
			Acciones.MiTablaActiva().toolStripStatusLabel2.Text = "Número de Columnas: " & Acciones.MiTablaActiva().DGV_MAIN.Columns.Count
				
			Me.Close()
			
		Else
			MsgBox("Ingrese un Nombre de Columna", MsgBoxStyle.OkOnly, "Hoja de Cálculo Geográfica")
		End If
	End Sub
	Public Sub ComboBox1SelectedIndexChanged(sender As Object, e As EventArgs)
		If comboBox1.Text = "GradoMinutoSegundo" Then
			Exit Sub
		End If
	End Sub
End Class
