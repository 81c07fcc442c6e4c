''' <summary>
''' Tests of the main window, run through the shared test base. The first checks the menus, the
''' toolbar icons and which buttons are enabled when no table is open. The second opens each
''' informational dialog and closes it with its accept button. The third changes settings in the
''' system configuration dialog, checks that an open table picks them up, and checks that they
''' survive a reload of the startup settings. That test overwrites the configuration file, so it
''' keeps the original text and restores it in Finally.
''' </summary>
Public Class PruebasVentanaPrincipal
	Inherits PruebaDelPrograma

	<Fact>
	Public Sub SinTablasMuestraSusMenusYSoloTresBotonesHabilitados()
		Assert.Equal({"Archivo", "Edición", "Calculos", "Configuraciones", "Ventanas"},
			EnPrograma(Function() Principal().MainMenuStrip.Items.Cast(Of ToolStripItem).Select(Function(Menu) Menu.Text).ToArray()))
		' MenuStrip derives from ToolStrip, so it is excluded to reach the toolbar.
		Dim Barra As ToolStrip = Principal().Controls.OfType(Of ToolStrip)().First(Function(Control) Not TypeOf Control Is MenuStrip)
		Assert.All(Barra.Items.OfType(Of ToolStripButton), Sub(Boton) Assert.NotNull(Boton.Image))
		Assert.Equal({"Abrir CSV", "Configuración Elipsoides y Datums", "Acerca de"}, BotonesHabilitados())
	End Sub

	<Fact>
	Public Sub AcercaDeYLicenciaSeCierranConAceptar()
		Dim Titulos As New List(Of String)
		' The toolbar button and the menu item both open the same dialog, which is why "Acerca de"
		' is expected twice.
		For Each Abrir As Action In {Sub() Principal().ToolStripButton9Click(Nothing, EventArgs.Empty),
		                             Sub() Principal().AcercaDeToolStripMenuItemClick(Nothing, EventArgs.Empty),
		                             Sub() Principal().LicenciaToolStripMenuItemClick(Nothing, EventArgs.Empty)}
			ConDialogos(Abrir, Sub(d)
				Titulos.Add(d.Text)
				d.AcceptButton.PerformClick()
			End Sub)
		Next
		Assert.Equal({"Acerca de", "Acerca de", "Licencia"}, Titulos)
	End Sub

	<Fact>
	Public Sub LaConfiguracionDelSistemaSeLeeAlIniciarYSistemaLaGuarda()
		Assert.Equal(3, VariablesGlobales.NumDecimales)
		Dim Original As String = IO.File.ReadAllText(VariablesGlobales.ArchivoSistemaConfiguracion)
		Dim Amarillo As Color = Color.FromArgb(255, 255, 128)
		Dim Sistema As Action = Sub() Principal().SistemaToolStripMenuItemClick(Nothing, EventArgs.Empty)
		Try
			Dim MiTabla As Tabla = AbreTabla("Lat" & vbLf & "40" & vbLf)
			FormatoColumna(MiTabla, 0)
			ConDialogos(Sistema, Sub(d)
				CType(d, ConfiguracionSistema).numericUpDown1.Value = 2
				CType(d, ConfiguracionSistema).panel1.BackColor = Amarillo
				CType(d, ConfiguracionSistema).Button1Click(Nothing, EventArgs.Empty)
			End Sub)
			' This dialog is cancelled after setting 5, so the check below proves that cancelling
			' keeps the accepted value of 2.
			ConDialogos(Sistema, Sub(d)
				CType(d, ConfiguracionSistema).numericUpDown1.Value = 5
				d.CancelButton.PerformClick()
			End Sub)
			Assert.Equal({2, 2}, {VariablesGlobales.NumDecimales, VariablesGlobales.NumDecimalesSistema})
			Assert.Equal(Amarillo.ToArgb(), MiTabla.DGV_MAIN(0, 0).Style.BackColor.ToArgb())
			Escribe(MiTabla, 0, 0, "7.5")
			' 7.5 degrees is 7 degrees, 30 minutes and 0 seconds.
			Assert.Equal("7 30 0", MiTabla.DGV_MAIN(0, 0).Value)
			FormatoColumna(MiTabla, 0)
			FormatoColumna(MiTabla, 0)
			Assert.Equal("7 30 0.00", MiTabla.DGV_MAIN(0, 0).Value)

			' Al volver a iniciar
			Acciones.CargaInicial()
			' CargaInicial rereads the file, so these checks show the dialog saved its values to
			' disk.
			Assert.Equal(2, VariablesGlobales.NumDecimales)
			Assert.Equal(Amarillo.ToArgb(), VariablesGlobales.ColorColumnaGradoMinutoSegundo.ToArgb())
			Assert.Equal(Amarillo.ToArgb(), VariablesGlobales.ColorColumnaGradoMinutoSegundoSistema.ToArgb())
		Finally
			IO.File.WriteAllText(VariablesGlobales.ArchivoSistemaConfiguracion, Original)
			Acciones.CargaInicial()
		End Try
	End Sub
End Class
