Public Module VariablesGlobales
    Public PI As Double = Math.PI
    ''' <summary>
    ''' Single shared instances, created together the first time any member of this module is used.
    ''' </summary>
    Public FormCalculos As New Calculos
    Public FormColumna As New ColumnaNueva
    Public ColorColumnaBorrar As Color
    Public ColorColumnaGradoMinutoSegundo As Color
    Public ColorColumnaNueva As Color
    Public ColorColumnaSeleccion As Color
    Public ColorFilaSeleccion As Color
    Public ColorMensajeError As Color
    Public NumDecimales As Integer
    Public NumFormTabla As Integer
    Public RutaElipsoide As String
    Public RutaDatum As String
    Public RutaZona As String
    Public ArchivoSistemaConfiguracion As String
    Public ColorColumnaBorrarSistema As Color
    Public ColorColumnaGradoMinutoSegundoSistema As Color
    Public ColorColumnaNuevaSistema As Color
    Public ColorFilaSeleccionSistema As Color
    Public ColorMensajeErrorSistema As Color
    Public NumDecimalesSistema As Integer
    Public ControlTXT As Boolean
    Public Columna_Nombre As String
    Public Columna_Formato As String
    ''' <summary>
    ''' Estructura que define las coordenadas cartesianas
    ''' </summary>
    Structure Coordenada_CART
        ''' <summary>
        ''' Dim inside a Structure declares Public fields. These are value types, so each assignment
        ''' copies every field.
        ''' </summary>
        Dim X_CART As Double
        Dim Y_CART As Double
        Dim Z_CART As Double
    End Structure

    ''' <summary>
    ''' Estructura que define las coordenadas UTM
    ''' </summary>
    Structure Coordenada_UTM
        Dim X_UTM As Double
        Dim Y_UTM As Double
    End Structure

    ''' <summary>
    ''' Estructura que define las coordenadas geográficas
    ''' </summary>
    Structure Coordenada_GEO
        Dim Longitud As Double
        Dim Latitud As Double
    End Structure

    ''' <summary>
    ''' Estructura que define un elipsoide
    ''' </summary>
    Structure ElipsoideObj
        ''' <summary>
        ''' Nombre stays Nothing until it is assigned, while the Double fields start at zero.
        ''' </summary>
        Dim Nombre As String
        Dim a As Double
        Dim f_inv As Double
    End Structure

    ''' <summary>
    ''' Estructura que define un datum
    ''' </summary>
    Structure DatumObj
        Dim Nombre As String
        Dim dX As Double
        Dim dY As Double
        Dim dZ As Double
    End Structure

    ''' <summary>
    ''' Estructura que define una zona
    ''' </summary>
    Structure ZonaObj
        Dim Nombre As String
        Dim MC As Double
        Dim OrigenLatitud As Double
        Dim FactorEscala As Double
        Dim FalsoEste As Double
        Dim FalsoNorte As Double
    End Structure
End Module
