<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Arranca la ventana principal en su propio hilo, con su bucle de mensajes, como el programa, y
''' hace en ese hilo lo que haría el usuario.
''' </summary>
Public Module Programa
	Private MiPrincipal As MainForm

	Public Function Principal() As MainForm
		If MiPrincipal Is Nothing Then
			Dim Mostrada As New Threading.ManualResetEvent(False)
			' El que aloja las pruebas calla las excepciones de otros hilos: se guardan para no esperar sin fin
			Dim Fallo As Exception = Nothing
			Dim Hilo As New Threading.Thread(Sub()
				Try
					MiPrincipal = New MainForm()
					AddHandler MiPrincipal.Shown, Sub() Mostrada.Set()
					Application.Run(MiPrincipal)
				Catch ex As Exception
					Fallo = ex
					MiPrincipal = Nothing
					Mostrada.Set()
				End Try
			End Sub)
			Hilo.IsBackground = True
			Hilo.Start()
			Assert.True(Mostrada.WaitOne(30000), "No se mostró la ventana principal")
			If Fallo IsNot Nothing Then Throw New InvalidOperationException("La ventana principal no arrancó", Fallo)
			' Al acabar, la ventana se cierra en su hilo antes de que se finalicen sus fuentes: libgdiplus
			' falla a veces (doble free) si el finalizador las libera mientras la ventana sigue viva.
			AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
				MiPrincipal.BeginInvoke(Sub()
					MiPrincipal.CerrarVentanasToolStripMenuItemClick(Nothing, EventArgs.Empty)
					MiPrincipal.Close()
				End Sub)
				Hilo.Join(10000)
			End Sub
		End If
		Return MiPrincipal
	End Function

	Public Sub EnPrograma(ByVal Accion As Action)
		EnPrograma(Function()
			Accion()
			Return True
		End Function)
	End Sub

	' Como Invoke, pero falla en lugar de esperar sin fin si la ventana ya no responde
	Public Function EnPrograma(Of T)(ByVal Funcion As Func(Of T)) As T
		Dim Resultado As IAsyncResult = Principal().BeginInvoke(Funcion)
		Assert.True(Resultado.AsyncWaitHandle.WaitOne(30000), "La ventana principal no responde")
		Return CType(Principal().EndInvoke(Resultado), T)
	End Function

	''' <summary>
	''' Hace la acción que abre diálogos modales y responde en cada uno, por orden, mientras está abierto.
	''' </summary>
	Public Sub ConDialogos(ByVal Abrir As Action, ByVal ParamArray Respuestas() As Action(Of Form))
		Dim Resultado As IAsyncResult = Principal().BeginInvoke(Abrir)
		Dim Anterior As Form = Nothing
		For Each Responder As Action(Of Form) In Respuestas
			Dim Dialogo As Form = Nothing
			Dim Limite As Date = Now.AddSeconds(10)
			Do While Dialogo Is Nothing
				Assert.True(Now < Limite, "No se abrió el diálogo")
				Threading.Thread.Sleep(50)
				Dialogo = EnPrograma(Function() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso f IsNot Anterior))
			Loop
			EnPrograma(Sub() Responder(Dialogo))
			Anterior = Dialogo
		Next
		Assert.True(Resultado.AsyncWaitHandle.WaitOne(10000), "El diálogo sigue abierto")
		Principal().EndInvoke(Resultado)
	End Sub

	' Escribe la ruta en el diálogo de archivos y lo acepta
	Public Sub EligeArchivo(ByVal Dialogo As Form, ByVal Ruta As String)
		Dialogo.ActiveControl.Text = Ruta
		Dialogo.AcceptButton.PerformClick()
	End Sub

	' Cierra el diálogo (un mensaje) y devuelve su título
	Public Function Cierra(ByVal Dialogo As Form) As String
		Dialogo.Close()
		Return Dialogo.Text
	End Function

	Public Function ArchivoTemporal(ByVal Contenido As String) As String
		Dim Ruta As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".csv")
		IO.File.WriteAllText(Ruta, Contenido)
		Return Ruta
	End Function

	' Abre el archivo con el botón Abrir CSV y devuelve la tabla activa
	Public Function AbreTabla(ByVal Contenido As String) As Tabla
		Dim Ruta As String = ArchivoTemporal(Contenido)
		ConDialogos(Sub() Principal().ToolStripButton1Click(Nothing, EventArgs.Empty), Sub(d) EligeArchivo(d, Ruta))
		Return EnPrograma(Function() Acciones.TablaVisible(Principal()))
	End Function

	' Escribe en la celda como el usuario: la edita, teclea el texto y lo confirma
	Public Sub Escribe(ByVal MiTabla As Tabla, ByVal Columna As Integer, ByVal Fila As Integer, ByVal Texto As String)
		EnPrograma(Sub()
			MiTabla.DGV_MAIN.CurrentCell = MiTabla.DGV_MAIN(Columna, Fila)
			MiTabla.DGV_MAIN.BeginEdit(True)
			MiTabla.DGV_MAIN.EditingControl.Text = Texto
			MiTabla.DGV_MAIN.EndEdit()
		End Sub)
	End Sub

	' Formato Columna (botón de la barra) sobre la columna indicada de la tabla activa
	Public Sub FormatoColumna(ByVal MiTabla As Tabla, ByVal Columna As Integer)
		EnPrograma(Sub()
			MiTabla.DGV_MAIN.CurrentCell = MiTabla.DGV_MAIN(Columna, 0)
			Principal().ToolStripButton10Click(Nothing, EventArgs.Empty)
		End Sub)
	End Sub

	Public Function BotonesHabilitados() As String()
		Return EnPrograma(Function() Principal().Controls.OfType(Of ToolStrip)().First(Function(Barra) Not TypeOf Barra Is MenuStrip) _
			.Items.OfType(Of ToolStripButton)().Where(Function(Boton) Boton.Enabled).Select(Function(Boton) Boton.Text).ToArray())
	End Function
End Module

''' <summary>
''' Cada prueba empieza sin tablas, tras Ventanas > Cerrar Ventanas.
''' </summary>
Public MustInherit Class PruebaDelPrograma
	Protected Sub New()
		EnPrograma(Sub() Principal().CerrarVentanasToolStripMenuItemClick(Nothing, EventArgs.Empty))
	End Sub
End Class
