' Converts between the coordinate forms used by the spreadsheet: decimal degrees and
' space-separated "degrees minutes seconds" text, UTM grid values and geographic
' latitude/longitude, geographic and earth-centred cartesian XYZ, and cartesian coordinates
' between datums by translation. Every projection and cartesian function takes the ellipsoid as
' its semi-major axis a and inverse flattening f_inv, and the UTM functions also take a zone
' holding origin latitude, central meridian MC, false easting, false northing and scale factor.
' The types let a datum change be chained as TransfGEO_CARTES, TransfDATUM, then TransfCARTES_GEO.
' Grado, Minuto and Segundo split a decimal angle for display, and the text parsers cut the string
' at its first two spaces.
Option Explicit On

Imports System.Math
Imports System.Windows.Forms
Imports System

Public Module CalculosGeograficos
	
	'FUNCIONES DE TRANSFORMACIÓN SEXAGESIMANES A RADIANES
	Public Function TransformaRadianes(ByVal MiValor As Double) As Double
		
		TransformaRadianes = (MiValor * VariablesGlobales.PI) / 180
		
	End Function
	
	'FUNCIONES DE TRANSFORMACIÓN RADIANES A SEXAGESIMALES
	Public Function TransformaSexagesimales(ByVal MiValor As Double) As Double
		
		TransformaSexagesimales = MiValor * 180 / VariablesGlobales.PI
		
	End Function

#Region "Coordenadas"
	
	'FUNCION QUE REGRESA EL GRADO
	Public Function Grado(ByVal MiValor As Double) As String
		' Truncate goes toward zero, so -12.5 gives -12. The sign of an angle is carried by the
		' degree part only, so -0.5 gives "-0" (a Double would print the -0 as "0").
		Grado = Truncate(MiValor)
		If MiValor < 0 And Truncate(MiValor) = 0 Then Grado = "-0"
	End Function
	
	'FUNCION QUE REGRESA EL MINUTO
	Public Function Minuto(ByVal MiValor As Double) As Double
		' The minute part is always non-negative: 12.5 and -12.5 both give 30. The minutes are rounded
		' to 10 decimals before truncating, so 30.2 (30.19999... in binary) gives 12 and not 11.
		Minuto = Abs( Truncate(Round((MiValor - Truncate(MiValor))*60, 10)) )
	End Function
	
	'FUNCION QUE REGRESA EL SEGUNDO
	Public Function Segundo(ByVal MiValor As Double) As Double
		' Follows Minuto's steps: keep the fractional degree, turn it into minutes rounded to 10
		' decimals, keep their fraction and scale by 60. For example, 12.5125 gives 0.5125
		' degrees, which is 30.75 minutes and so 45 seconds; Abs keeps the seconds non-negative
		' for negative angles.
		Dim Miaux as Double
		Miaux = MiValor - Truncate(MiValor)
		Miaux = Round(Miaux * 60, 10) - Truncate(Round(Miaux * 60, 10))
		Segundo = Abs(Miaux * 60)
	End Function

#End Region 'Coordenadas
	
#Region "Transformaciones"
	
	''' <summary>
	''' Inverse transverse Mercator by series. It finds the footpoint latitude from the northing,
	''' then corrects it and the longitude with powers of the scaled easting. Latitud and Longitud
	''' come back in decimal degrees.
	''' </summary>
	Function TransfUTM_GEO(ByVal XUTM As Double, _
	                       ByVal YUTM As Double, _
	                       ByVal MiElipsoide As VariablesGlobales.ElipsoideObj, _
	                       ByVal MiZona As VariablesGlobales.ZonaObj) As VariablesGlobales.Coordenada_GEO
		Dim EpsilonCuadrado as Double   ' F * (2 -F)
		'variables intermedias
		Dim pp1 as Double
		Dim pp2 as Double
		Dim pp3 as Double
		Dim pp4 as Double
		Dim pp5 as Double
		Dim pp6 as Double
		Dim pp7 as Double
		Dim pp8 as Double
		Dim pp9 as Double
		Dim C1 As Double
		Dim distAj as Double
		Dim meridianoOrigenRAD as Double
		Dim MCrad as Double
		Dim P_phi as Double
		Dim LatitudIni as Double
		Dim t2 as Double
		Dim N as Double
		Dim M as Double
		Dim ni2 as Double
		Dim PP_b2 as Double
		Dim coord_GEO As VariablesGlobales.Coordenada_GEO
		Dim EpsilonCuadrado_prima As Double
		Dim alfa As Double
		
		coord_GEO = Nothing
			
		meridianoOrigenRAD = TransformaRadianes(MiZona.OrigenLatitud)
		MCrad = TransformaRadianes(MiZona.MC)
		' First eccentricity squared e² = 2f − f² with f = 1/f_inv; for example f_inv =
		' 298.257223563 gives e² ≈ 0.0066944 and, on the next line, e'² = e²/(1−f)² ≈ 0.0067395.
		EpsilonCuadrado = 2 * (1 / MiElipsoide.f_inv) - (1 / MiElipsoide.f_inv) ^ 2.0
		EpsilonCuadrado_prima = EpsilonCuadrado / (1 - (1 / MiElipsoide.f_inv)) ^ 2.0
		' For the footpoint series below, alfa is (1 − √(1−e²)) / (1 + √(1−e²)), about 0.00168 for
		' the e² above.
		alfa = (1 - (1 - EpsilonCuadrado) ^ 0.5) / (1 + (1 - EpsilonCuadrado) ^ 0.5)
		
		' Meridian-arc series coefficients. TransfGEO_UTM has the same set, and they must stay
		' equal there for the two conversions to invert each other. pp6 and pp8 share a value but
		' belong to the sin 2φ and sin 4φ terms.
		pp1 = EpsilonCuadrado / 4
		pp2 = 3 * (EpsilonCuadrado ^ 2.0) / 64
		pp3 = 5 * (EpsilonCuadrado ^ 3.0) / 256
		pp4 = 3 * EpsilonCuadrado / 8
		pp5 = 3 * (EpsilonCuadrado ^ 2.0) / 32
		pp6 = 45 * (EpsilonCuadrado ^ 3.0) / 1024
		pp7 = 15 * (EpsilonCuadrado ^ 2.0) / 256
		pp8 = 45 * (EpsilonCuadrado ^ 3.0) / 1024
		pp9 = 35 * (EpsilonCuadrado ^ 3.0) / 3072
		
		' C1 is the meridian arc length from the equator to the zone's origin latitude, and is 0
		' when that latitude is 0.
		C1 = MiElipsoide.a * ((1 - pp1 - pp2 - pp3) * meridianoOrigenRAD _
			    - (pp4 + pp5 + pp6) * Sin(2 * meridianoOrigenRAD) _
			    + (pp7 + pp8) * Sin(4 * meridianoOrigenRAD) _
			    - pp9 * Sin(6 * meridianoOrigenRAD))
		
		' Arc length from the equator to the footpoint: false northing removed, scale factor
		' undone, origin arc added. With false northing 0 and scale 0.9996, a northing of
		' 5,000,000 gives about 5,002,000.8 m beyond C1.
		distAj = C1 + ( (YUTM - MiZona.FalsoNorte) / MiZona.FactorEscala)
		
		
		'*-----------------------------------------------------------------------------
		'* Fórmula de latitud isométrica en el elipsoide inverso [grados sexagesimales]
		'*-----------------------------------------------------------------------------
		P_phi = distAj / (MiElipsoide.a * _
					(1 - EpsilonCuadrado / 4 - 3 * (EpsilonCuadrado ^ 2.0 / 64) - _
					5 * (EpsilonCuadrado ^ 3.0 / 256)))
				
		'*-----------------------------------------------------------------------------
		'* Desarrollo del algoritmo de Wittried en grados sexagesimales
		'*-----------------------------------------------------------------------------
	
		LatitudIni = P_phi + (3 * alfa / 2 - 27 * (alfa ^ 3.0) / 32) * Sin(2 * P_phi) + _
                       (21 * (alfa ^ 2.0) / 16 - 55 * (alfa ^ 4.0) / 32) * Sin(4 * P_phi) + _
                       (151 * (alfa ^ 3.0) / 96) * Sin(6 * P_phi) + _
                       (1097 * (alfa ^ 4.0) / 512) * Sin(8 * P_phi)
	
		' P_phi above is the rectifying latitude (arc divided by a·(1 − e²/4 − 3e⁴/64 − 5e⁶/256)),
		' and LatitudIni is the footpoint latitude; both are in radians because Sin and Tan take
		' them directly. t2, N (prime-vertical radius) and M (meridian radius) are all evaluated
		' at that footpoint.
		t2 = (Tan(LatitudIni) ^ 2.0)
		N = MiElipsoide.a / (1 - EpsilonCuadrado * (Sin(LatitudIni) ^ 2.0)) ^ 0.5
		M = MiElipsoide.a * (1 - EpsilonCuadrado) / _
					(1 - EpsilonCuadrado * (Sin(LatitudIni) ^ 2.0)) ^ 1.5
		
		'*-----------------------------------------------------------------------------
		'* Expresiones intermedias para obtener Fi (latitud) y Lambda (longitud)
		'*-----------------------------------------------------------------------------
		ni2 = EpsilonCuadrado_prima * (Cos(LatitudIni) ^ 2.0)
		' Dimensionless easting. For X = 600,000, false easting 500,000, scale 0.9996 and N ≈
		' 6.39e6 it is ≈ 0.0157. The series below use powers of it, so their terms grow as the
		' point moves away from the central meridian.
		PP_b2 = ((XUTM - MiZona.FalsoEste) / (MiZona.FactorEscala * N))
		
		' On the central meridian (X equal to FalsoEste) PP_b2 is 0, every correction term
		' vanishes, and the latitude equals the footpoint latitude.
		coord_GEO.Latitud = TransformaSexagesimales(LatitudIni - N * Tan(LatitudIni) / M * _
			((PP_b2 ^ 2.0) / 2 - _
			(5 + 3 * t2 + 10 * ni2 - 4 * (ni2 ^ 2.0) - 9 * EpsilonCuadrado_prima) * PP_b2 ^ 4.0 / 24 + _
			(61 + 90 * t2 + 298 * ni2 + 45 * (t2 ^ 2.0) - 252 * EpsilonCuadrado_prima - 3 * (ni2 ^ 2.0)) * PP_b2 ^ 6.0 / 720))
		' Longitude is MC plus the easting series divided by cos of the footpoint latitude, so it
		' is exactly MC when PP_b2 is 0.
		coord_GEO.Longitud = TransformaSexagesimales(MCrad + (PP_b2 - (1 + 2 * t2 + ni2) * PP_b2 ^ 3.0 / 6 + _
			(5 - 2 * ni2 + 28 * t2 - 3 * (ni2 ^ 2.0) + 8 * EpsilonCuadrado_prima + 24 * (t2 ^ 2.0)) * PP_b2 ^ 5.0 / 120) / _
			Cos(LatitudIni))
		
		TransfUTM_GEO = coord_GEO
	End Function
	
	''' <summary>
	''' Forward transverse Mercator by series. XGEO is longitude and YGEO latitude, in decimal
	''' degrees, and X_UTM and Y_UTM come out in the length unit of a.
	''' </summary>
	Function TransfGEO_UTM(ByVal XGEO As Double, _
	                       ByVal YGEO As Double, _
	                       ByVal MiElipsoide As VariablesGlobales.ElipsoideObj, _
	                       ByVal MiZona As VariablesGlobales.ZonaObj) As VariablesGlobales.Coordenada_UTM
		
		Dim EpsilonCuadrado as Double
		Dim meridianoOrigenRAD as Double
		Dim MCrad as Double
		Dim pp1 as Double
		Dim pp2 as Double
		Dim pp3 as Double
		Dim pp4 as Double
		Dim pp5 as Double
		Dim pp6 as Double
		Dim pp7 as Double
		Dim pp8 as Double
		Dim pp9 as Double
		Dim p_alfa as Double
		Dim t2 As Double
		Dim ni2 As Double
		Dim N As Double
		Dim coord_UTM As VariablesGlobales.Coordenada_UTM
		Dim C1 As Double
		Dim C2 As Double
		Dim EpsilonCuadrado_prima As Double
		
		'Inicializo las coordenadas UTM
		coord_UTM = Nothing
		
		meridianoOrigenRAD = TransformaRadianes(MiZona.OrigenLatitud)
		MCrad = TransformaRadianes(MiZona.MC)
		EpsilonCuadrado = 2 * (1 / MiElipsoide.f_inv) - (1 / MiElipsoide.f_inv) ^ 2.0
		EpsilonCuadrado_prima = EpsilonCuadrado / (1 - (1 / MiElipsoide.f_inv)) ^ 2.0
		
		pp1 = EpsilonCuadrado / 4
		pp2 = 3 * (EpsilonCuadrado ^ 2.0) / 64
		pp3 = 5 * (EpsilonCuadrado ^ 3.0) / 256
		pp4 = 3 * EpsilonCuadrado / 8
		pp5 = 3 * (EpsilonCuadrado ^ 2.0) / 32
		pp6 = 45 * (EpsilonCuadrado ^ 3.0) / 1024
		pp7 = 15 * (EpsilonCuadrado ^ 2.0) / 256
		pp8 = 45 * (EpsilonCuadrado ^ 3.0) / 1024
		pp9 = 35 * (EpsilonCuadrado ^ 3.0) / 3072
		
		'*------------------------------------------------------------------
		'* Cálculo de los arcos que hay del ECUADOR hasta la latitud indicada
		'* Nota: Todas las funciones trigonométricas en RADIANES
		'*------------------------------------------------------------------

		p_alfa = (TransformaRadianes(XGEO) - MCrad) * Cos(TransformaRadianes(YGEO))
		
		'Valores expresion intermedia
		t2 = (Tan(TransformaRadianes(YGEO)) ^ 2.0)
		' p_alfa above is (λ − MC)·cos φ in radians; 1° east of MC at 40° latitude gives 0.01745 ·
		' 0.766 ≈ 0.0134. N is the prime-vertical radius at the point's latitude.
		N = MiElipsoide.a / (1 - EpsilonCuadrado * (Sin(TransformaRadianes(YGEO)) ^ 2.0)) ^ 0.5
		' Equals e'²·cos²φ, because (1−f)² = 1 − e². It is therefore the same quantity as ni2 in
		' TransfUTM_GEO.
		ni2 = EpsilonCuadrado * (Cos(TransformaRadianes(YGEO)) ^ 2.0) / (1 - EpsilonCuadrado)
		
		'C1 = Arco hasta la LATITUD
		C1 = MiElipsoide.a * ((1 - pp1 - pp2 - pp3) * TransformaRadianes(YGEO) - _
		              (pp4 + pp5 + pp6) * Sin(2 * TransformaRadianes(YGEO)) + _
		              (pp7 + pp8) * Sin(4 * TransformaRadianes(YGEO)) - _
		              pp9 * Sin(6 * TransformaRadianes(YGEO)))
		
		'C2 = Arco hasta el ECUADOR
		C2 = MiElipsoide.a * ((1 - pp1 - pp2 - pp3) * meridianoOrigenRAD - _
		                 (pp4 + pp5 + pp6) * Sin(2 * meridianoOrigenRAD) + _
		                 (pp7 + pp8) * Sin(4 * meridianoOrigenRAD) - _
		                 pp9 * Sin(6 * meridianoOrigenRAD))
		
		'Expresiones intermedias
		coord_UTM.X_UTM = MiZona.FalsoEste + (MiZona.FactorEscala * N * (p_alfa + _
		                        (1 - t2 + ni2) * (p_alfa ^ 3.0) / 6 + _
		                        (5 - 18 * t2 + (t2 ^ 2.0) + 72 * ni2 - 58 * EpsilonCuadrado_prima) * _
		                        (p_alfa ^ 5.0) / 120))
		' C1 − C2 is the meridian arc from the origin latitude to the point. On the central
		' meridian p_alfa is 0, so Y reduces to FalsoNorte + scale·(C1 − C2).
		coord_UTM.Y_UTM = MiZona.FalsoNorte + (MiZona.FactorEscala * ((C1 - C2) + N * _
		                        Tan(TransformaRadianes(YGEO)) * ((p_alfa ^ 2.0) / 2 + _
		                        (5 - t2 + 9 * ni2 + 4 * (ni2 ^ 2.0)) * (p_alfa ^ 4.0) / 24 + _
		                        (61 - 58 * t2 + (t2 ^ 2.0) + 600 * ni2 - 330 * EpsilonCuadrado_prima) * _
		                        (p_alfa ^ 6.0) / 720)))
		
		TransfGEO_UTM = coord_UTM

	End Function
	
	''' <summary>
	''' Geodetic to earth-centred cartesian coordinates, with longitude XGEO and latitude YGEO in
	''' decimal degrees.
	''' </summary>
	Function TransfGEO_CARTES(ByVal XGEO As Double, _
	                          ByVal YGEO As Double, _
	                          ByVal MiElipsoide As VariablesGlobales.ElipsoideObj) As VariablesGlobales.Coordenada_CART
		
		Dim ALTURA As Double
		Dim latitud As Double 
		Dim longitud As Double 
		Dim EpsilonCuadrado As Double 
		Dim N As Double 
		Dim coordcart As VariablesGlobales.Coordenada_CART
		
		coordcart = Nothing
		' Height stays 0, so the result lies on the ellipsoid surface.
		ALTURA = 0
		latitud = TransformaRadianes(YGEO)
		longitud = TransformaRadianes(XGEO)
		EpsilonCuadrado = 2 * (1 / MiElipsoide.f_inv) - (1 / MiElipsoide.f_inv) ^ 2.0
		
		N = MiElipsoide.a / (1 - EpsilonCuadrado * (Sin(latitud) * Sin(latitud))) ^ 0.5
		
		coordcart.X_CART = (N + ALTURA) * (Cos(latitud) * Cos(longitud))
		coordcart.Y_CART = (N + ALTURA) * (Cos(latitud) * Sin(longitud))
		' Z uses (1−e²)·N instead of N. At latitude 0 and longitude 0, N equals a and the result
		' is (a, 0, 0).
		coordcart.Z_CART = ((1 - EpsilonCuadrado) * N + ALTURA) * Sin(latitud)

		TransfGEO_CARTES = coordcart
		
	End Function
	
	''' <summary>
	''' Translation only. Each datum's dX/dY/dZ is added when leaving it and subtracted when
	''' entering it. For example, a start dX of −87 and a final dX of 0 move X by −87, and swapping
	''' the two datums undoes the shift exactly.
	''' </summary>
	Function TransfDATUM(ByVal MiCoordCART As VariablesGlobales.Coordenada_CART, _
		ByVal DatumIni As VariablesGlobales.DatumObj, _
		ByVal DatumFinal As VariablesGlobales.DatumObj) As VariablesGlobales.Coordenada_CART
		
		Dim miCoordCART_Final As VariablesGlobales.Coordenada_CART
	   
		miCoordCART_Final.X_CART = MiCoordCART.X_CART + DatumIni.dX - DatumFinal.dX
		miCoordCART_Final.Y_CART = MiCoordCART.Y_CART + DatumIni.dY - DatumFinal.dY
		miCoordCART_Final.Z_CART = MiCoordCART.Z_CART + DatumIni.dZ - DatumFinal.dZ

		TransfDATUM = miCoordCART_Final
		
	End Function
	
	''' <summary>
	''' Closed-form, non-iterative cartesian to geodetic conversion. Latitude and longitude come
	''' back in decimal degrees, and no height is produced.
	''' </summary>
	Function TransfCARTES_GEO(ByVal XCART As Double, _
			                  ByVal YCART As Double, _
			                  ByVal ZCART As Double, _
			                  ByVal MiElipsoide As VariablesGlobales.ElipsoideObj) As VariablesGlobales.Coordenada_GEO
		
		Dim P as Double
		Dim EpsilonCuadrado as Double
		Dim EpsilonCuadradoPrima as Double
		Dim b as Double
		Dim theta as Double
		Dim alfa as Double
		Dim beta as Double
		Dim ALTURA as Double
		Dim COORDGEO_Final As VariablesGlobales.Coordenada_GEO
		
		ALTURA = 0
		COORDGEO_Final = Nothing
			
		EpsilonCuadrado = 2 * (1 / MiElipsoide.f_inv) - (1 / MiElipsoide.f_inv) ^ 2.0
		EpsilonCuadradoPrima = EpsilonCuadrado / (1 - (1 / MiElipsoide.f_inv)) ^ 2.0
		b = MiElipsoide.a * (1 - (1 / MiElipsoide.f_inv))
		P = (XCART ^ 2.0 + YCART ^ 2.0) ^ 0.5
		' theta is a parametric-latitude estimate from the ratio of Z to the distance P from the
		' polar axis, scaled by a/b.
		theta = Atan(ZCART * MiElipsoide.a / (P * b))
		
		alfa = ZCART + EpsilonCuadradoPrima * b * (Sin(theta) ^ 3.0)
		beta = P - EpsilonCuadrado * MiElipsoide.a * (Cos(theta) ^ 3.0)

		' Atan covers −90..90, the whole latitude range.
		COORDGEO_Final.Latitud = TransformaSexagesimales(Atan(alfa / beta))
		' Atan2 resolves the quadrant, giving −180..180; X < 0 with Y = 0 gives 180.
		COORDGEO_Final.Longitud = TransformaSexagesimales(Atan2(YCART, XCART))
			
		TransfCARTES_GEO = COORDGEO_Final
		
	End Function
#End Region 'Transformaciones
	
#Region "Cálculos con Ángulos y Coordenadas"
	
	'FUNCION PARA REDUCIR UN ANGULO A SU EQUIVALENTE INFERIOR A 360º (FORMATO SIN FORMATO)
	'REGRESA: (Double) 0 <= Angulo < 360
	Function ReduceAnguloSinFormato(ByVal MiAnguloSinFormato As Double) As Double
	
		Dim miangulo As Double
		Dim Multiplo As Integer
		
		' Reduces the magnitude and then restores the sign, so −725 gives −5, 720 gives 0, and
		' results lie in (−360, 360).
		miangulo = Abs(MiAnguloSinFormato)
		
		' Multiplo is Integer, so a magnitude whose quotient by 360 exceeds the Integer range
		' throws OverflowException on this conversion.
		Multiplo = Truncate(miangulo/360)
		
		miangulo = miangulo - Multiplo*360
		
		If MiAnguloSinFormato < 0 Then
			ReduceAnguloSinFormato = (-1) * miangulo 
		Else
			ReduceAnguloSinFormato = miangulo 
		End If
		
	End Function
	
	
	'FUNCION PARA REDUCIR UN ANGULO A SU EQUIVALENTE INFERIOR A 360º (FORMATO Grados Sexagesimales)
	'REGRESA: (string) 0° 0' 0.00" <= Angulo < 360° 0' 0.00"
	Function ReduceAnguloConFormato(ByVal MiAnguloFormato As String) As String
		
		Dim miangulo As Double
		Dim Multiplo As Integer
		
		Dim GMS_Grado As String
		Dim GMS_Minuto As String 
		Dim GMS_Segundo As String
		Dim TextoMiAnguloFormato As String
		
		' InStr is 1-based, so the substring length takes in the first space and Trim drops it.
		' For "−370 30 15.5" the degree text is "−370" and the remainder is "30 15.5".
		GMS_Grado = Trim(MiAnguloFormato.Substring(0, InStr(1,MiAnguloFormato, " ")))
		TextoMiAnguloFormato = Trim(Right(MiAnguloFormato,MiAnguloFormato.Length() - GMS_Grado.Length()))
		GMS_Minuto = Trim(Left(TextoMiAnguloFormato,InStr(1,TextoMiAnguloFormato, " ")))
		GMS_Segundo = Trim(Right(TextoMiAnguloFormato,TextoMiAnguloFormato.Length() - InStr(1,TextoMiAnguloFormato, " ")))
		
		' Each part counts by magnitude and the sign comes only from the degree text. "−370 30
		' 15.5" gives 370.504305…, reduced to 10.504305…, and then negated.
		miangulo = Abs(Val(GMS_Grado)) + Abs(Val(GMS_Minuto) / 60) + Abs(Val(GMS_Segundo) / 3600)
		
		Multiplo = Truncate(miangulo/360)
		
		miangulo = miangulo - Multiplo*360
		
		If GMS_Grado < 0 Then
			miangulo = (-1) * miangulo
		End If
		
		' Seconds are concatenated unformatted, unlike in TransformaCoordNoFormato_GeoFormato.
		ReduceAnguloConFormato = Grado(miangulo) & " " & Minuto(miangulo) & " " & Segundo(miangulo)
		
	End Function

	'FUNCION PARA DECIR SI ES FORMATO GMS. REGRESA BOOLEAN
	'REGRESA VERDADERO SI ES FORMATO GRADOS SEXAGESIMALES
	'REGRESA FALSO SI NO ES FORMATO GRADOS SEXAGESIMALES
	Function EsFormatoGMS(ByVal MiAnguloFormato As String) As Boolean
	
		Dim MiGMS_Grado As Double
		Dim MiGMS_Minuto As Double
		Dim MiGMS_Segundo As Double
		Dim StrGradoSexagesimales As String
		Dim MiGMS_Grado_Text As String 
		Dim MiGMS_Minuto_Text As String
		Dim MiGMS_Segundo_Text As String
		
		Try
		
			' Uses the same split as ReduceAnguloConFormato. Any exception from a malformed string
			' is caught and returns False.
			MiGMS_Grado_Text = Trim(MiAnguloFormato.Substring(0, InStr(1,MiAnguloFormato, " ")))
			StrGradoSexagesimales = Trim(Right(MiAnguloFormato,MiAnguloFormato.Length() - MiGMS_Grado_Text.Length()))
			MiGMS_Minuto_Text = Trim(Left(StrGradoSexagesimales,InStr(1,StrGradoSexagesimales, " ")))
			MiGMS_Segundo_Text = Trim(Right(StrGradoSexagesimales,StrGradoSexagesimales.Length() - InStr(1, StrGradoSexagesimales, " ")))
		
			'CONVERTIMOS EL TEXTO TEXTOBOX EN VALOR DOUBLE
			MiGMS_Grado = Val(MiGMS_Grado_Text)
			' Val reads only the leading number and ignores what follows, so a trailing unit sign
			' such as "10°" still reads as 10.
			MiGMS_Minuto = Val(MiGMS_Minuto_Text)
			MiGMS_Segundo = Val(MiGMS_Segundo_Text)
		
			' Degrees and minutes must be whole, while seconds may carry decimals. "12.5 30 0" is
			' rejected, and "12 30 15.5" passes.
			If MiGMS_Grado - Truncate(MiGMS_Grado) <> 0 Then
				Return False
			End If
			
			If MiGMS_Minuto - Truncate(MiGMS_Minuto) <> 0 Then
				Return False
			End If
			
			If MiGMS_Minuto < 0 Then
				Return False
			End If
		
			If MiGMS_Segundo < 0 Then
				Return False
			End If
			
			' With only two parts, as in "12 30", the minute text is empty because the remainder
			' has no space, so such input is rejected here.
			If MiGMS_Grado_Text = "" Or MiGMS_Minuto_Text = "" Or MiGMS_Segundo_Text = "" Then
				Return False
			End If
		
			' Minutes and seconds must be in 0..<60, so "12 60 0" fails. Degrees have no range
			' check and may be negative.
			If MiGMS_Minuto >= 60 Then
				Return False
			End If
			
			If MiGMS_Segundo >= 60 Then
				Return False
			End If
			
			Return True
		Catch
			Return False
		End Try
	
	End Function
	
	'DEVUELVE EL VALOR DE LA COORDENADA EN METROS O GRADOS DECIMALES EN FUNCIÓN DE C Y GRADOS SEXAGESIMALES
	Function TransformaCoordGeoFormato_NoFormato(ByVal MiCoordGeo As String) As Double
	
		Dim MiGMS_Grado As String
		Dim MiGMS_Minuto As String 
		Dim MiGMS_Segundo As String
	
		' Return Nothing in a Double function yields 0.
		If MiCoordGeo Is Nothing Then
			Return Nothing
		End If
		
		Dim miCoordGeoRetorno As Double
		
		MiGMS_Grado = Trim(MiCoordGeo.Substring(0, InStr(1,MiCoordGeo, " ")))
		Dim StrGradoSexagesimales As String = Trim(Right(MiCoordGeo,MiCoordGeo.Length() - MiGMS_Grado.Length()))
		MiGMS_Minuto = Trim(Left(StrGradoSexagesimales,InStr(1,StrGradoSexagesimales, " ")))
		MiGMS_Segundo = Trim(Right(StrGradoSexagesimales,StrGradoSexagesimales.Length() - InStr(1,StrGradoSexagesimales, " ")))
		
		miCoordGeoRetorno = Abs(Val(MiGMS_Grado)) + Abs(Val(MiGMS_Minuto) / 60) + Abs(Val(MiGMS_Segundo) / 3600)
		' The StartsWith check keeps the sign when the degree text is "−0", since its numeric
		' value alone is not negative. "−0 30 0" gives −0.5.
		If MiGMS_Grado >= 0 AndAlso Not MiGMS_Grado.StartsWith("-") Then
			TransformaCoordGeoFormato_NoFormato = miCoordGeoRetorno
		Else
			TransformaCoordGeoFormato_NoFormato = (-1) * miCoordGeoRetorno
		End If
	
	End Function
	
	'DEVUELVE EL VALOR DE LA COORDENDA EN GRADOS SEXAGESIMALES EN FUNCION DEL VALOR DE COORDENADA EN METROS O EN FUNCION DEL ÁNGULO EN GRADOS DECIMALES
	Function TransformaCoordNoFormato_GeoFormato(ByVal MiCoordGeo As Double) As String
		' Se redondea a los decimales de segundo que se muestran, para que 59.9999 segundos no salgan como 60.000
		MiCoordGeo = Round(MiCoordGeo * 3600, VariablesGlobales.NumDecimales) / 3600
		' With NumDecimales 2, 12.9999999 becomes 46799.99996 s, which rounds to 46800 s, so the
		' output is 13 degrees, 0 minutes and 0 seconds.
		TransformaCoordNoFormato_GeoFormato = Grado(MiCoordGeo) & " " & Minuto(MiCoordGeo) & " " & Format(Segundo(MiCoordGeo), Acciones.FormatoDecimales(VariablesGlobales.NumDecimales))
	
	End Function

#End Region 'Cálculos con Ángulos y Coordenadas
	
End Module
