' This is the MDI main window, and it routes toolbar and menu clicks to shared routines in
' Acciones. Most table actions pass along the Tabla child that Acciones.TablaVisible returns.
' Opening a CSV builds a new Tabla, fills it through BotonAbrirCSV and then refreshes the button
' states. Closing all windows resets the shared NumFormTabla counter to zero before doing the same
' refresh. Many buttons and menu items repeat one handler body, so a change to one path usually
' has to be copied to its twins.
Public Partial Class MainForm
	Public Sub New()
		' The Me.InitializeComponent call is required for Windows Forms designer support.
		Me.InitializeComponent()
		
		' This runs after InitializeComponent, so the controls built by the designer already exist
		' when it starts.
		Acciones.CargaInicial()
	End Sub
	
	
	
	Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
		' The dialog is constructed outside the Try, so an error in its constructor is not caught.
		' The IsDisposed check skips a dialog that was disposed while it was being built, and any
		' error from ShowDialog is silently swallowed.
		Dim ConfElipsoideDatum As ConfiguracionElipsoide_Datum = New ConfiguracionElipsoide_Datum
		Try
			If Not ConfElipsoideDatum.IsDisposed Then ConfElipsoideDatum.ShowDialog()
		Catch
		End Try
	End Sub
	
	Public Sub ToolStripButton1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As New Tabla
		' MdiParent is set before loading, so when the table is shown it opens inside this window.
		MiForm.MdiParent = Me
		BotonAbrirCSV(MiForm)
		' Runs even when nothing was opened, because BotonAbrirCSV catches every error.
		Acciones.HabilitaInhabilitaBotones(Me)
	End Sub
	
	Public Sub ElipsoideDatumsZonaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' This matches ToolStripButton7_Click line for line, so keep the two in step.
		Dim ConfElipsoideDatum As ConfiguracionElipsoide_Datum = New ConfiguracionElipsoide_Datum
		Try
		    If Not ConfElipsoideDatum.IsDisposed Then ConfElipsoideDatum.ShowDialog()
		Catch
		End Try
	End Sub
	
	Public Sub AbrirCSVToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As New Tabla
		MiForm.MdiParent = Me
		BotonAbrirCSV(MiForm)
		Acciones.HabilitaInhabilitaBotones(Me)
	End Sub
	
	Public Sub ToolStripButton3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As Tabla
		' The result goes straight to the action with no check. What happens when no table is open
		' depends on how BotonInsertarColumna handles it.
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarColumna(MiForm)
	End Sub
	
	Public Sub AgregarColumnaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarColumna(MiForm)
	End Sub
	
	Public Sub InsertarColumnaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarColumna(MiForm)
	End Sub
	
	Public Sub ToolStripButton4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarFila(MiForm)
	End Sub
	
	Public Sub AgregarFilaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
				Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarFila(MiForm)
	End Sub
	
	Public Sub InsertarFilaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
			
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonInsertarFila(MiForm)
	End Sub
	
	Public Sub CerrarToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Application.Exit closes every open form, including the MDI children.
        Application.Exit()
	End Sub
	
	Public Sub BorrarColumnaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarColumna(MiForm)
	End Sub
	
	Public Sub BorrarColumnaToolStripMenuItem1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
			Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarColumna(MiForm)
	End Sub
	
	Public Sub ToolStripButton5Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarColumna(MiForm)
	End Sub
	
	Public Sub ToolStripButton6Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarFilas(MiForm)
	End Sub
	
	Public Sub BorrarFilaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarFilas(MiForm)
	End Sub
	
	Public Sub BorrarFilaToolStripMenuItem1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonBorrarFilas(MiForm)
	End Sub
	
	Public Sub ToolStripButton11Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	End Sub
	
	Public Sub ToolStripButton2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
		BotonGuardarCSV()
	End Sub
	
	Public Sub GuardarCSVToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		BotonGuardarCSV()
	End Sub
	
	Public Sub ToolStripButton8Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonVentanaCalculos(MiForm)
	End Sub
	
	Public Sub TransformaciónCoordenadasToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		Dim MiForm As Tabla
		MiForm = Acciones.TablaVisible(Me)
		Acciones.BotonVentanaCalculos(MiForm)
	End Sub
	
	''' <summary>
	''' The method receives a new Tabla that has not been shown yet. On success it loads DGV_MAIN
	''' from the chosen file, shows the form and increments NumFormTabla. Every other outcome ends
	''' with the form disposed at the bottom.
	''' </summary>
	Public Sub BotonAbrirCSV(ByVal MiForm As Tabla)
		Dim NombreArchivo As String
		Try
			NombreArchivo = Acciones.AbrirCSV(OpenFileDialog1)
			' An empty name from Acciones.AbrirCSV skips all loading. The form stays hidden and is
			' disposed below.
			If NombreArchivo <> "" Then
				If Not Acciones.ArchivoAbierto(NombreArchivo) Then
					Acciones.LeeCSV (NombreArchivo, MiForm.DGV_MAIN)
					MiForm.ColorEncabezadoColumnas()
					' Subtraction binds tighter than &, so a grid with 11 rows shows "Número de
					' Filas: 10".
					MiForm.toolStripStatusLabel1.Text = "Número de Filas: " & MiForm.DGV_MAIN.RowCount - 1
					MiForm.toolStripStatusLabel2.Text = "Número de Columnas: " & MiForm.DGV_MAIN.Columns.Count
					' The title comes from the dialog's FileName, not from NombreArchivo.
					MiForm.Text = OpenFileDialog1.FileName
					' Reading cell (0, 0) needs at least one row and one column. On an empty grid
					' this throws, the Catch shows a message and ends the method, and the table is
					' neither shown nor counted.
					MiForm.toolStripTextBox2.Text = MiForm.DGV_MAIN(0, 0).Value
					MiForm.toolStripTextBox2.BackColor = MiForm.DGV_MAIN(0, 0).Style.BackColor
					MiForm.DGV_MAIN.CurrentCell = MiForm.DGV_MAIN.Rows(0).Cells(0)
					' Show is the last step that can fail, so Visible being true marks success.
					' The disposal check at the end of the method depends on this.
					MiForm.Show()
					' The counter only grows for tables that were actually shown, and
					' CerrarVentanasToolStripMenuItemClick resets it.
					NumFormTabla = NumFormTabla + 1
					
				Else
					MsgBox("El Archivo ya está abierto",,"Hoja de Cálculo Geográfica")
				End If
			End If
		Catch
			MsgBox("No se pudo abrir el archivo",,"Hoja de Cálculo Geográfica")
		End Try
		' La tabla que no se mostró (cancelada, ya abierta o fallida) no se queda oculta en la ventana
		If Not MiForm.Visible Then MiForm.Dispose()
	End Sub
	
	''' <summary>
	''' Unlike opening, saving has no Try. The visible table is looked up and written only when a
	''' non-empty target name comes back.
	''' </summary>
	Public Sub BotonGuardarCSV()
	
		Dim archivo As String  
		 
		archivo = Acciones.GuardarArchivoCSV(saveFileDialog1)
		If Not archivo = ""
			Dim MiForm As Tabla
			MiForm = Acciones.TablaVisible(Me)
		
			Acciones.GuardarCSV(archivo,MiForm)
		End If
		
	End Sub
	
   
	Public Sub VentanaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)				
		LayoutMdi(MdiLayout.TileVertical)
		
	End Sub
	
	Public Sub CascadaHorizontalToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)		
		' This menu item tiles the children horizontally; it does not cascade them.
		LayoutMdi(MdiLayout.TileHorizontal)

	End Sub
	
	Public Sub CascadaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
		LayoutMdi(MdiLayout.Cascade)
	End Sub
	
	Public Sub CerrarVentanasToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim MiForm As Form
		' Each MDI child is closed in turn through its own Close.
		For Each MiForm In Me.MdiChildren
			MiForm.Close()
		Next MiForm
		Dim Form_Main As Form
		' This requires the first open form to be this MainForm, because CType throws for any
		' other form type.
		Form_Main = Application.OpenForms.Item(0)
		' Zero matches the state after the loop, when no tables are open, and the button refresh
		' that follows reads that state.
		NumFormTabla = 0 
		Acciones.HabilitaInhabilitaBotones(CType( Form_Main, MainForm))
	End Sub
	
	Public Sub EdiciónColumnaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		' Unlike the other column actions, this one is given no table, so BotonFormatoColumna
		' finds its own target.
		Acciones.BotonFormatoColumna()
	End Sub
	
	Public Sub ToolStripButton10Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Acciones.BotonFormatoColumna()
	End Sub
	
	Public Sub SistemaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
		Dim ConfSistema as New ConfiguracionSistema()
		' The dialog is modal, so the main window gets no input until it closes.
		ConfSistema.ShowDialog()
	End Sub
	
	Public Sub AcercaDeToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim AcercaDe As New AcercaDe()
		AcercaDe.Showdialog() 
	End Sub
	
	Public Sub ConfiguracionesToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
	End Sub
	
	Public Sub ToolStripButton7Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		
	End Sub
	
	Public Sub ToolStripButton9Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Dim AcercaDe As New AcercaDe()
		
		AcercaDe.Showdialog()
	End Sub
	
	Public Sub LicenciaToolStripMenuItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
		Dim Licencia1 as New Licencia()
		Licencia1.ShowDialog()
	End Sub
End Class
