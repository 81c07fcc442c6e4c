' Loads the ellipsoid, datum and zone tables from their CSV paths into three grids and shows each
' grid's count in the status strip. The count is the row count minus one. Buttons reload one
' table, toolbar buttons save one table, and delete buttons remove entries, all through Acciones.
' Each handler refreshes only the status label of the table it touches. When a grid changes, its
' count stays current only if its handler refreshes that grid's label.
Public Partial Class ConfiguracionElipsoide_Datum
	Public Sub New()
		InitializeComponent()
        DGVELIPSOIDE.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVDATUM.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DGVZONAS.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Acciones.LeeCSV(VariablesGlobales.RutaElipsoide, DGVELIPSOIDE)
        Acciones.LeeCSV(VariablesGlobales.RutaDatum, DGVDATUM)
        Acciones.LeeCSV(VariablesGlobales.RutaZona, DGVZONAS)
        ' In VB arithmetic binds tighter than &, so RowCount - 1 is computed before concatenation:
        ' a grid with 5 rows shows 4.
        toolStripStatusLabel1.Text = "Número de Elipsoides: " & DGVELIPSOIDE.RowCount - 1
        toolStripStatusLabel2.Text = "Número de Datums: " & DGVDATUM.RowCount - 1
        toolStripStatusLabel3.Text = "Número de Zonas: " & DGVZONAS.RowCount - 1

        '==========================================================================================================================================================
        '=VALIDACIÓN========================================================================================================================================
        '==========================================================================================================================================================
        If DGVELIPSOIDE.RowCount = 0 Or DGVDATUM.RowCount = 0 Or DGVZONAS.RowCount = 0 Then


            ' Reached when any grid has zero rows after loading; the form closes from inside its
            ' own constructor.
            Me.Close()
        Else

        End If
	End Sub
Public Sub Button1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	' Rereads the ellipsoid file into its grid, then refreshes only the ellipsoid count.
	Acciones.LeeCSV(VariablesGlobales.RutaElipsoide, DGVELIPSOIDE)
	toolStripStatusLabel1.Text = "Número de Elipsoides: " & DGVELIPSOIDE.RowCount - 1
End Sub
Public Sub Button2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
	Acciones.LeeCSV(VariablesGlobales.RutaDatum, DGVDATUM)
	toolStripStatusLabel2.Text = "Número de Datums: " & DGVDATUM.RowCount - 1
End Sub
Public Sub Button3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	
	Acciones.LeeCSV(VariablesGlobales.RutaZona, DGVZONAS)
	toolStripStatusLabel3.Text = "Número de Zonas: " & DGVZONAS.RowCount - 1
End Sub
Public Sub Button4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	Me.Close()
	
End Sub
Public Sub ToolStripButton1Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	' The form itself is passed, not a grid; the path is the only argument that differs between
	' the three save handlers.
	Acciones.GuardarCSVSISTEMA(VariablesGlobales.RutaElipsoide, Me)
	toolStripStatusLabel1.Text = "Número de Elipsoides: " & DGVELIPSOIDE.RowCount - 1
End Sub
Public Sub ToolStripButton3Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	Acciones.GuardarCSVSISTEMA(VariablesGlobales.RutaDatum, Me)
	toolStripStatusLabel2.Text = "Número de Datums: " & DGVDATUM.RowCount - 1
End Sub
Public Sub ToolStripButton5Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	Acciones.GuardarCSVSISTEMA(VariablesGlobales.RutaZona, Me)
	toolStripStatusLabel3.Text = "Número de Zonas: " & DGVZONAS.RowCount - 1
End Sub
Public Sub ToolStripButton2Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	' The same delete call is shared by three handlers with identical arguments; only the status
	' label refreshed afterwards differs.
	Acciones.BotonBorrarElipsoideDatumZona(Me)
	toolStripStatusLabel1.Text = "Número de Elipsoides: " & DGVELIPSOIDE.RowCount - 1
End Sub
Public Sub BORRARClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
	' Refreshes the zone count after the shared delete call.
	Acciones.BotonBorrarElipsoideDatumZona(Me)
	toolStripStatusLabel3.Text = "Número de Zonas: " & DGVZONAS.RowCount - 1
End Sub
Public Sub ToolStripButton4Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
	' Refreshes the datum count after the shared delete call.
	Acciones.BotonBorrarElipsoideDatumZona(Me)
	toolStripStatusLabel2.Text = "Número de Datums: " & DGVDATUM.RowCount - 1
End Sub
End Class
