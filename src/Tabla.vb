Imports System.Windows.Forms
Imports System.ComponentModel
Public Partial Class Tabla
  Public Sub New()
    ' La llamada a InitializeComponent() es necesaria para las versiones de Diseñador de Windows Forms.
    InitializeComponent()
  End Sub

  Public Sub AgregarColumnaToolStripMenuItemClick(sender As Object, e As System.EventArgs)
    Acciones.BotonInsertarColumna(Acciones.MiTablaActiva)
  End Sub

  'BORRAR FILAS
  Public Sub BorrarFilaToolStripMenuItemClick(sender As Object, e As System.EventArgs)
    Acciones.BotonBorrarFilas(Acciones.MiTablaActiva)
  End Sub

  'AGREGAR FILAS
  Public Sub AgregarFilaToolStripMenuItemClick(sender As Object, e As System.EventArgs)
    Acciones.BotonInsertarFila(Acciones.MiTablaActiva)
  End Sub

  Public Sub FormatoColumnaToolStripMenuItemClick(sender As Object, e As System.EventArgs)
    Acciones.BotonFormatoColumna()
  End Sub

  'BORRAR COLUMNA
  Public Sub BorrarColumnaToolStripMenuItemClick(sender As Object, e As System.EventArgs)
    Acciones.BotonBorrarColumna(Acciones.MiTablaActiva)
  End Sub


  Public Sub ClickMouse_DGV_MAIN(sender As Object, e As DataGridViewCellMouseEventArgs)
    Me.toolStripStatusLabel3.Text = "Filas Seleccionadas: " & Me.DGV_MAIN.SelectedRows.Count
    ' This address format must stay in step with the parser in MOVER_CELDA_SELECCION.
    Me.toolStripTextBox1.Text = "F" & Me.DGV_MAIN.CurrentCell.RowIndex + 1 & ":C" & Me.DGV_MAIN.CurrentCell.ColumnIndex + 1
    Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    Me.toolStripTextBox2.BackColor = Me.DGV_MAIN.CurrentCell.Style.BackColor
  End Sub

  Public Sub ColorEncabezadoColumnas()
    For i As Integer = 0 To Me.DGV_MAIN.Columns.Count - 1
      ' These header colors only show because EnableHeadersVisualStyles is False.
      Me.DGV_MAIN.Columns(i).HeaderCell.Style.BackColor = Color.FromArgb(236, 233, 216)
      Me.DGV_MAIN.Columns(i).HeaderCell.Style.ForeColor = Color.Black
    Next
  End Sub

  Public Sub ClickMouseUp_DGV_MAIN(sender As Object, e As DataGridViewCellMouseEventArgs)
    Me.toolStripStatusLabel3.Text = "Filas Seleccionadas: " & Me.DGV_MAIN.SelectedRows.Count
  End Sub

  ' SE COMPRUEBA LA SINTAXIS
  Public Sub CAMBIA_VALOR_CELDA(sender As Object, e As DataGridViewCellEventArgs)
    Try
      ' A column is marked as degrees-minutes-seconds only by its cell background color. Any other
      ' color on these cells turns the conversion off.
      If (DGV_MAIN.Item(DGV_MAIN.CurrentCell.ColumnIndex, DGV_MAIN.CurrentCell.RowIndex).Style.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo) Then
        'VALIDCAION DE FORMATO GRADO MINUTOS SEGUNDOS
        If (CalculosGeograficos.EsFormatoGMS(Me.DGV_MAIN.CurrentCell.Value)) Then
          'PASA EL FORMATO GRADO A ENTEROS GRADO MINUTOS.SEGUNDOS
          Me.DGV_MAIN.CurrentCell.Value = CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(Me.DGV_MAIN.CurrentCell.Value)
        End If

        'APLICACION DE LAS ACCIONES A LOS VALORES
        Dim ValueCell As String = Me.DGV_MAIN.CurrentCell.Value
        ' The result is stored as degrees, minutes and seconds separated by single spaces. Any
        ' exception during the conversion leaves "ER: FORM" in the cell instead.
        Me.DGV_MAIN.CurrentCell.Value = CalculosGeograficos.Grado(ValueCell) & " " & _
                                        CalculosGeograficos.Minuto(ValueCell) & " " & _
                                        CalculosGeograficos.Segundo(ValueCell)


      End If
    Catch
      Me.DGV_MAIN.CurrentCell.Value = "ER: FORM"
    End Try
  End Sub

  ' SE COMPRUEBA LA SINTAXIS
  Public Sub VALIDA_DATOS(sender As Object, e As KeyPressEventArgs)
    If (DGV_MAIN.Item(DGV_MAIN.CurrentCell.ColumnIndex, DGV_MAIN.CurrentCell.RowIndex).Style.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo) Then
      ' Only digits, '.', '-' and backspace pass in marked columns. Handled = True drops
      ' every other keystroke.
      If InStr(1, "0123456789.-" & ControlChars.Back, e.KeyChar) = 0 Then
        e.Handled = True ' no pasará la validación
      End If
    End If
  End Sub

  'MODIFICA LAS FILAS EN EL FORMULARIO CON LA TECLA ENTER
  Public Sub MOVER_CELDA_SELECCION(sender As Object, e As KeyPressEventArgs)
    Dim int_columna As Int32
    Dim int_fila As Int32
    Dim STR_var As String
    If (e.KeyChar = ControlChars.Cr) Then
      'COMPROBAR SI EL CAMPO TIENE EL FORMATO DE DIRECCION
      If (Strings.Left(Me.toolStripTextBox1.Text, 1) = "F") And Not (InStr(Me.toolStripTextBox1.Text, ":C") = 0) Then

        'COMPROBAR SI LOS NUMEROS SON CORRESPONDIENTES
        STR_var = Strings.Right(Me.toolStripTextBox1.Text, Me.toolStripTextBox1.Text.Length - 1)
        ' The address has the form "F<row>:C<column>", 1-based. For "F12:C3", STR_var is "12:C3",
        ' the row is "12", and the column is the text after ":C", which is "3". Text that is not a
        ' whole number leaves 0, which no cell has, so the address is rejected.
        Integer.TryParse(Strings.Left(STR_var, InStr(STR_var, ":") - 1), int_fila)
        Integer.TryParse(Strings.Right(STR_var, STR_var.Length - InStr(STR_var, ":C") - 1), int_columna)

        'CON LOS DATOS DE FILAS Y COLUMNAS HAY QUE SELECCIONAR LA CELDA
        ' SI ESTA DENTRO DE LO CORRESPONDIENTE
        If ((0 <= int_columna - 1) And (int_columna - 1 <= Me.DGV_MAIN.Columns.Count - 1)) Then
          ' The limit is RowCount - 2 because the last grid row is the uncommitted new row.
          ' Addresses that point at it are rejected.
          If ((0 <= int_fila - 1) And (int_fila - 1 <= Me.DGV_MAIN.RowCount - 2)) Then
            Me.DGV_MAIN.CurrentCell = Me.DGV_MAIN.Rows(int_fila - 1).Cells(int_columna - 1)
            Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
            Me.toolStripTextBox2.BackColor = Me.DGV_MAIN.CurrentCell.Style.BackColor
          Else
            Me.toolStripTextBox1.Text = "F" & Me.DGV_MAIN.CurrentCell.RowIndex + 1 & ":C" & Me.DGV_MAIN.CurrentCell.ColumnIndex + 1
          End If
          Me.toolStripTextBox1.Text = "F" & Me.DGV_MAIN.CurrentCell.RowIndex + 1 & ":C" & Me.DGV_MAIN.CurrentCell.ColumnIndex + 1
        End If
        ' The address box is always rewritten from the current cell, so a rejected address snaps
        ' back to the cell that is still selected.
        Me.toolStripTextBox1.Text = "F" & Me.DGV_MAIN.CurrentCell.RowIndex + 1 & ":C" & Me.DGV_MAIN.CurrentCell.ColumnIndex + 1

      Else
      End If
    End If
  End Sub

  Public Sub MODIFICAR_VALOR_DGV(sender As Object, e As KeyPressEventArgs)
    ' SI SE PULSA ENTER
    Dim esNumero As Boolean
    Dim CeldaActual As String

    If (e.KeyChar = ControlChars.Cr) Then
      ' VERIFICACION DE ESTADO DE DATO, FORMATO CORRESPONDIENTE AL DEL CAMPO
      If CalculosGeograficos.EsFormatoGMS(Me.toolStripTextBox2.Text) Then
        ' CONVERTIR EL FORMATO GMS EN NO FORMATO (ENTERO)
        Me.DGV_MAIN.CurrentCell.Value = CalculosGeograficos.TransformaCoordGeoFormato_NoFormato(Me.toolStripTextBox2.Text)
        CeldaActual = Me.DGV_MAIN.CurrentCell.Value
        esNumero = True
      ElseIf IsNumeric(Me.toolStripTextBox2.Text) Then
        Me.DGV_MAIN.CurrentCell.Value = Me.toolStripTextBox2.Text
        CeldaActual = Me.DGV_MAIN.CurrentCell.Value
        esNumero = True
      Else
        ' Non-numeric text becomes "ER: FORM" in a marked column, and is stored as typed in any
        ' other column.
        esNumero = False
      End If

      Try  'SI VA A CONVERTIR VALORES ENTRE FORMATOS

        If Me.DGV_MAIN.Item(Me.DGV_MAIN.CurrentCell.ColumnIndex, Me.DGV_MAIN.CurrentCell.RowIndex).Style.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo Then 'SI LA CELDA SE ACCIONA EN LA COLUMNA DE GRADOS MINUTOS SEGUNDOS
          If esNumero Then
            Me.DGV_MAIN.CurrentCell.Value = CalculosGeograficos.Grado(CeldaActual) & " " & _
                                           CalculosGeograficos.Minuto(CeldaActual) & " " & _
                                           CalculosGeograficos.Segundo(CeldaActual)

            Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
            Me.toolStripTextBox2.BackColor = Me.DGV_MAIN.CurrentCell.Style.BackColor

          Else
            'LOS VALORES EN ESTA CELDA NO SON COORDENADAS GEOGRAFICAS VALIDAS
            Me.DGV_MAIN.CurrentCell.Value = "ER: FORM"
            Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
          End If
        Else
          Me.DGV_MAIN.CurrentCell.Value = Me.toolStripTextBox2.Text
        End If
      Catch
        Me.DGV_MAIN.CurrentCell.Value = "ER: FORM"
        Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
      End Try
    End If
  End Sub

  Public Sub CERRAR_TABLA(sender As Object, e As System.Windows.Forms.FormClosingEventArgs)
    Dim Form_Main As Form
    ' The first open form is taken to be the main window.
    Form_Main = Application.OpenForms.Item(0)
    ' The counter is decremented before HabilitaInhabilitaBotones runs, so it sees the count
    ' without this window.
    VariablesGlobales.NumFormTabla -= 1
    Acciones.HabilitaInhabilitaBotones(Form_Main)
  End Sub

  Public Sub TransformaAGradoMinutoSegundoToolStripMenuItemClick(sender As Object, e As EventArgs)
    Dim i_row As Int32
    ' VERIFICA QUE TODAS LAS FILAS TENGA DATOS CON FORMATO CORRECTO
    For i_row = 0 To Me.DGV_MAIN.RowCount - 2
      If Not CalculosGeograficos.EsFormatoGMS(Me.DGV_MAIN.Item(DGV_MAIN.CurrentCell.ColumnIndex, i_row).Value) Then
        MsgBox("Se encontro datos que son incompatibles con el formato GradoMinutoSegundo. Operación Cancelada", , "Hoja de Cálculo Geográfica")
        Exit Sub
      End If
    Next

    ' The column is painted only after every committed row has passed the format check. One bad
    ' value cancels the whole change.
    Acciones.PintarColumna(Me.DGV_MAIN.CurrentCell.ColumnIndex, VariablesGlobales.ColorColumnaGradoMinutoSegundo, Me.DGV_MAIN)
  End Sub

  Public Sub VALIDA_DATOS_KEYUP(sender As Object, e As KeyEventArgs)
    'SE ACTUALIZA EL BUFFER Y LA DIRECCION
    If (e.KeyCode = Keys.Return) Then
      Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    ElseIf (e.KeyCode = Keys.Up) Then 'FLECHA ARRIBA
      Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    ElseIf (e.KeyCode = Keys.Down) Then 'FLECHA ABAJO
      Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    ElseIf (e.KeyCode = Keys.Left) Then 'FLECHA IZQUIERDA
      Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    ElseIf (e.KeyCode = Keys.Right) Then 'FLECHA DERECHA
      Me.toolStripTextBox2.Text = Me.DGV_MAIN.CurrentCell.Value
    End If
    ' The address is refreshed on every key release, so it follows moves made with Tab or Enter as
    ' well as the arrow keys.
    Me.toolStripTextBox1.Text = "F" & Me.DGV_MAIN.CurrentCell.RowIndex + 1 & ":C" & Me.DGV_MAIN.CurrentCell.ColumnIndex + 1


  End Sub

  Public Sub ABRIR_MENU_CONTEXTUAL(sender As Object, e As CancelEventArgs)
    ' The menu entry is hidden when the current cell's column is already marked.
    If (Me.DGV_MAIN.CurrentCell.Style.BackColor = VariablesGlobales.ColorColumnaGradoMinutoSegundo) Then
      Me.transformaAGradoMinutoSegundoToolStripMenuItem.Visible = False
    Else
      Me.transformaAGradoMinutoSegundoToolStripMenuItem.Visible = True
    End If
  End Sub

End Class
