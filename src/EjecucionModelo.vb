'---------------------------------------------------------------------------------------
' Module    : EjecucionModelo
' DateTime  : 16/08/2006 14:26
' Purpose   : Ejecución del modelo de desarrollo de las plantas
'---------------------------------------------------------------------------------------
'
Module EjecucionModelo
    ''' <summary>
    ''' Runs one simulation step. First every plant scatters seeds. Then aging removes dead plants.
    ''' Only after that do seeds become plants, so a seed can take a cell freed by a plant that died
    ''' in this same step.
    ''' </summary>
    Public Sub EjecutarModelo()
        '---------------------------------------------------------------------------------------
        '
        ' Procedure : EjecutarModelo
        ' DateTime  : 16/08/2006 14:26
        ' Purpose   : Ejecuta el modelo de desarrollo de todas las plantas existentes
        '
        '---------------------------------------------------------------------------------------

        Dim L As Integer
        Dim i As Integer, j As Integer, B As Integer, a As Integer, K As Integer
        Dim vC() As Integer, c As Integer
        Dim PosPuntosSem() As Point
        Dim Participa As Boolean
        Dim NPlantas As Integer
        Dim PlantasVivas() As Estructuras.Planta
        Dim Pos As String
        Dim Existe As Boolean, Ocupada As Boolean
        Dim F As Integer, G As Integer
        Dim N As Integer

        For i = 0 To UBound(Plantas)
            'Sacamos el tipo de la planta
            j = ExtraerIndice(Plantas(i).Ident.Nombre, Tipos)
            ' Starts empty, so an OpBordes value other than "Cerrado" or "Toroidal" leaves the
            ' plant with no seeds, while it still ages below.
            ReDim vC(-1)
            'Primeramente establecemos que casillas van a ser las semilla potenciales 
            Select Case Configuracion.CfgTerr.OpBordes
                Case CERRADO 'En este caso hay que contemplar unas reglas especiales
                    'Vemos donde está la planta
                    Pos = PosicPlanta(Plantas(i).DActuales.Posicion.X, Plantas(i).DActuales.Posicion.Y)
                    'Vemos las casillas habilitadas
                    B = CalcEspLibres(Pos)
                    'Las limitamos al número de semillas que puede dar la planta
                    a = Tipos(j).NSem
                    ' Capping at the number of neighbour cells inside the grid keeps the retry
                    ' loop below from searching forever for an unused cell. Example: a corner
                    ' plant with NSem 5 gets only 3 seeds.
                    If a > B Then a = B
                    'Redimensionamos el vector de casillas semilla
                    ReDim vC(a - 1)
                    ' vC starts filled with zeros and cell numbers run from 1 to 8, so slots not
                    ' yet filled never count as duplicates.
                    For L = 0 To a - 1
                        Participa = True
                        ' Draws again until the cell differs from every cell already chosen, so
                        ' each seed lands in a distinct neighbour.
                        Do While Participa = True
                            Participa = False
                            'Sacamos una al azar
                            K = CasillaSemilla(Pos)
                            'Comprobamos que no esté repetida
                            For G = 0 To UBound(vC)
                                If vC(G) = K Then Participa = True
                            Next
                            If Participa = False Then vC(L) = K
                        Loop
                    Next
                    'Redimensionamos el vector con los puntos calculados 
                    'sobre el terreno
                    ReDim PosPuntosSem(UBound(vC))
                    For L = 0 To UBound(vC)
                        ' CasillaSemilla only returns neighbours that lie inside the grid, so
                        ' these points need no correction.
                        PosPuntosSem(L) = PuntoSemilla(vC(L), Plantas(i).DActuales.Posicion.X, _
                                                       Plantas(i).DActuales.Posicion.Y)
                    Next
                Case TOROIDAL 'En este caso no hay limitaciones, es muy fácil
                    'Vemos donde está la planta
                    Pos = PosicPlanta(Plantas(i).DActuales.Posicion.X, Plantas(i).DActuales.Posicion.Y)
                    'Vemos las casillas habilitadas, en el caso toroidal hay 8
                    B = 8
                    'Las limitamos al número de semillas que puede dar la planta
                    a = Tipos(j).NSem
                    If a > B Then a = B
                    'Redimensionamos el vector de casillas semilla
                    ReDim vC(a - 1)
                    ' Same distinct-cell draw as in the closed case, but over all 8 neighbours.
                    For L = 0 To a - 1
                        Participa = True
                        Do While Participa = True
                            Participa = False
                            'Sacamos una al azar
                            K = NumAleat(1, 8)
                            'Comprobamos que no esté repetida
                            For G = 0 To UBound(vC)
                                If vC(G) = K Then Participa = True
                            Next
                            If Participa = False Then vC(L) = K
                        Loop
                    Next
                    'Redimensionamos el vector con los puntos calculados 
                    'sobre el terreno
                    ReDim PosPuntosSem(UBound(vC))
                    For L = 0 To UBound(vC)
                        ' On a wrap-around grid the neighbour may lie one cell outside, and
                        ' CorrPuntoToroidal moves it to the opposite edge.
                        PosPuntosSem(L) = PuntoSemilla(vC(L), Plantas(i).DActuales.Posicion.X, _
                                                       Plantas(i).DActuales.Posicion.Y)
                        'Hay que corregir el punto al no haber bordes porque ha cruzado 
                        'el terreno
                        PosPuntosSem(L) = CorrPuntoToroidal(PosPuntosSem(L))
                    Next
            End Select

            'Ya sabemos todos los puntos donde tendremos una semilla, ahora, 
            'comprobamos si hay previa una semilla allí, en ese caso, sólo sale con un 50% de prob
            For L = 0 To UBound(vC)
                ' A cell holds at most one seed. A second seed either takes over the first one's
                ' identity or is dropped.
                Ocupada = CasOcupada(PosPuntosSem(L), Semillas)
                If Ocupada = True Then
                    c = ExtraerIndice(PosPuntosSem(L), Semillas)

                    ' Reseeds the generator from the system timer before each draw.
                    Randomize()
                    F = NumAleat(1, 100)

                    ' Values 51 to 100 cover about half the draws. In that case the later plant
                    ' takes over the seed, whose position stays unchanged.
                    If F > 50 Then
                        'La semilla no aparece o, por mejor decir, aparece la última
                        With Semillas(c)
                            .Ident.Nombre = Plantas(i).Ident.Nombre

                            .Ident.Color = Plantas(i).Ident.Color
                            .Genotipo.Nombre = Plantas(i).Genotipo.Nombre
                            .Genotipo.NSem = Plantas(i).Genotipo.NSem
                            .Genotipo.Vida = Plantas(i).Genotipo.Vida

                        End With
                    End If

                Else 'No hay semilla y, por tanto añadimos una.
                    ' Covers Semillas being Nothing as well as empty.
                    If IsNothing(Semillas) = True Then
                        NPlantas = -1
                    Else
                        NPlantas = UBound(Semillas)
                    End If
                    ReDim Preserve Semillas(NPlantas + 1)
                    ' The new seed goes at the end of the array. Its phenotype is only set when it
                    ' turns into a plant.
                    With Semillas(NPlantas + 1)

                        .Ident.Nombre = Plantas(i).Ident.Nombre
                        .Ident.Color = Plantas(i).Ident.Color
                        .DActuales.Posicion = PosPuntosSem(L)
                        .Genotipo.Nombre = Plantas(i).Genotipo.Nombre
                        .Genotipo.NSem = Plantas(i).Genotipo.NSem
                        .Genotipo.Vida = Plantas(i).Genotipo.Vida

                    End With

                End If
            Next


            'Sin más que hacer, evolucionamos la planta
            'Cada planta es un número finito de años de vida. Cuando llega a la última edad
            'se extingue.
            With Plantas(i)
                ' Lifetime comes from the plant's type, not from its own genotype. Example: with
                ' Vida 3, a plant born at age 0 reaches 3 on its third step and is removed.
                .DActuales.Edad = .DActuales.Edad + 1
                If Plantas(i).DActuales.Edad >= Tipos(j).Vida Then
                    Plantas(i).Ident.Nombre = "Muerta"
                End If
            End With

            ' Survivors are gathered in a separate array so that Plantas can be rebuilt without
            ' dead entries.
            If Plantas(i).Ident.Nombre <> "Muerta" Then
                'Hay que darla una nueva posición en el vector de plantas actuales
                If IsNothing(PlantasVivas) = True Then
                    NPlantas = -1
                Else
                    NPlantas = UBound(PlantasVivas)
                End If
                ReDim Preserve PlantasVivas(NPlantas + 1)

                With PlantasVivas(NPlantas + 1)
                    .Ident.Nombre = Plantas(i).Ident.Nombre
                    .Ident.Color = Plantas(i).Ident.Color
                    .Genotipo = Plantas(i).Genotipo
                    .Fenotipo = Plantas(i).Fenotipo
                    .DActuales.Edad = Plantas(i).DActuales.Edad
                    .DActuales.Posicion.X = Plantas(i).DActuales.Posicion.X

                    .DActuales.Posicion.Y = Plantas(i).DActuales.Posicion.Y
                End With

            End If

        Next

        ' This leaves an empty array rather than Nothing, so UBound below gives -1 and the first
        ' new plant goes at index 0.
        ReDim Plantas(-1)
        If IsNothing(PlantasVivas) = False Then
            ReDim Plantas(UBound(PlantasVivas))
            For i = 0 To UBound(PlantasVivas)
                Plantas(i) = PlantasVivas(i)
            Next
        End If

        For i = 0 To UBound(Semillas)


            'Una vez pasado por todas las semillas, llevamos a cabo los ajustes oportunos
            'Primeramente, vemos las semillas existentes y cuales no, estas últimas
            'se convierten en plantas
            Existe = CasOcupada(Semillas(i).DActuales.Posicion, Plantas)
            ' Seeds only grow on cells with no plant. That includes plants added from earlier
            ' seeds in this same loop.
            If Existe = False Then
                N = UBound(Plantas)
                ReDim Preserve Plantas(N + 1)
                With Plantas(N + 1)
                    .Ident.Nombre = Semillas(i).Ident.Nombre
                    .Ident.Color = Semillas(i).Ident.Color
                    .DActuales.Edad = 0
                    .DActuales.Posicion = Semillas(i).DActuales.Posicion
                    .Genotipo.Nombre = Semillas(i).Genotipo.Nombre
                    .Genotipo.NSem = Semillas(i).Genotipo.NSem
                    .Genotipo.Vida = Semillas(i).Genotipo.Vida
                    .Fenotipo.Nombre = Semillas(i).Genotipo.Nombre
                    .Fenotipo.NSem = Semillas(i).Genotipo.NSem
                    .Fenotipo.Vida = Semillas(i).Genotipo.Vida

                End With
            End If
        Next
        ' Seeds that did not grow are discarded, and none carry over to the next step.
        ReDim Semillas(-1)

    End Sub
    ''' <summary>
    ''' Corners are tested before edges because a corner cell also meets two edge tests. Example on
    ''' a 50 by 30 grid: (49, 0) gives "EsqSD" and (10, 0) gives "BordeS".
    ''' </summary>
    Private Function PosicPlanta(ByVal X As Integer, ByVal Y As Integer) As String
        '---------------------------------------------------------------------------------------
        ' Procedure : PosicPlanta
        ' DateTime  : 18/08/2006 16:56
        ' Purpose   : Indica la posición de la planta en el terreno
        '---------------------------------------------------------------------------------------
        'En Y se cuenta positivamente hacia abajo. En X hacia la derecha.
        If X = 0 And Y = 0 Then Return "EsqSI"
        If X = 0 And Y = Configuracion.CfgTerr.CasV - 1 Then Return "EsqII"
        If X = Configuracion.CfgTerr.CasH - 1 And Y = 0 Then Return "EsqSD"
        If X = Configuracion.CfgTerr.CasH - 1 And Y = Configuracion.CfgTerr.CasV - 1 Then _
            Return "EsqID"
        If Y = 0 Then Return "BordeS" 'Borde Superior
        If Y = Configuracion.CfgTerr.CasV - 1 Then Return "BordeI" 'Borde inferior
        If X = 0 Then Return "BordeIz" 'Borde izquierdo
        If X = Configuracion.CfgTerr.CasH - 1 Then Return "BordeDe" 'Borde derecho
        Return "Normal" 'Lugar ordinario
    End Function
    ''' <summary>
    ''' Counts the neighbour cells inside the grid: 3 at a corner, 5 on an edge, 8 elsewhere. Any
    ''' other string returns 0.
    ''' </summary>
    Private Function CalcEspLibres(ByVal Pos As String) As Integer
        '---------------------------------------------------------------------------------------
        ' Procedure : CalcEspLibres
        ' DateTime  : 18/08/2006 16:58
        ' Purpose   : Calcula el número de casillas libres en la posición de la planta
        '---------------------------------------------------------------------------------------
        Select Case Pos
            Case "EsqSI", "EsqSD", "EsqID", "EsqII" 'Casillas de las esquinas
                Return 3
            Case "BordeS", "BordeI", "BordeIz", "BordeDe" 'Bordes
                Return 5
            Case "Normal" 'Posición normal
                Return 8
        End Select
    End Function
    ''' <summary>
    ''' Each branch lists only neighbours inside the grid, using the numbering of PuntoSemilla: 1 2
    ''' 3 above, 4 and 5 at the sides, 6 7 8 below. Example: the top-left corner may seed only 5, 7
    ''' or 8.
    ''' </summary>
    Private Function CasillaSemilla(ByVal Pos As String) As Integer
        '---------------------------------------------------------------------------------------
        ' Procedure : CasillaSemilla
        ' DateTime  : 18/08/2006 17:13
        ' Purpose   : En la modalidad cerrada, esta función determina la casilla donde
        '             una planta que está en una posición dada, dejará una semilla
        '             Las casillas son numeradas del 1 al 8, de la esquina superior izquierda
        '             a la inferior derecha.
        '---------------------------------------------------------------------------------------
        Randomize() 'Aleatorizamos la generación de la semilla

        Select Case Pos
            Case "EsqSI" 'Esquina superior izquierda
                Select Case NumAleat(1, 3)
                    Case 1
                        Return 5
                    Case 2
                        Return 7
                    Case 3
                        Return 8
                End Select
            Case "EsqII" 'Esquina inferior izquierda
                Select Case NumAleat(1, 3)
                    Case 1
                        Return 2
                    Case 2
                        Return 3
                    Case 3
                        Return 5
                End Select
            Case "EsqSD" 'Esquina superior derecha
                Select Case NumAleat(1, 3)
                    Case 1
                        Return 4
                    Case 2
                        Return 6
                    Case 3
                        Return 7
                End Select
            Case "EsqID" 'Esquina inferior derecha
                Select Case NumAleat(1, 3)
                    Case 1
                        Return 1
                    Case 2
                        Return 2
                    Case 3
                        Return 4
                End Select
            Case "BordeS" 'Borde superior
                ' On the top edge the upper row 1 to 3 is excluded.
                Return NumAleat(4, 8)

            Case "BordeI" 'Borde inferior
                ' On the bottom edge the lower row 6 to 8 is excluded.
                Return NumAleat(1, 5)

            Case "BordeIz" 'Borde izquierdo
                Select Case NumAleat(1, 5)
                    Case 1
                        Return 2
                    Case 2
                        Return 3
                    Case 3
                        Return 5
                    Case 4
                        Return 7
                    Case 5
                        Return 8
                End Select
            Case "BordeDe" 'Borde derecho
                Select Case NumAleat(1, 5)
                    Case 1
                        Return 1
                    Case 2
                        Return 2
                    Case 3
                        Return 4
                    Case 4
                        Return 6
                    Case 5
                        Return 7
                End Select
            Case "Normal"
                Return NumAleat(1, 8)
        End Select
    End Function
    ''' <summary>
    ''' Y grows downwards, so cells 1 to 3 are the row above the plant. A number outside 1 to 8
    ''' returns (0, 0).
    ''' </summary>
    Private Function PuntoSemilla(ByVal Casilla As Integer, _
                                  ByVal X As Integer, ByVal Y As Integer) As Point
        '---------------------------------------------------------------------------------------
        ' Procedure : PuntoSemilla
        ' DateTime  : 21/08/2006 13:50
        ' Purpose   : Esta funcion nos sirve para conocer un punto de semilla particular
        '---------------------------------------------------------------------------------------
        Dim CoordSem As Point
        Select Case Casilla
            Case 1
                CoordSem.X = X - 1
                CoordSem.Y = Y - 1
            Case 2
                CoordSem.X = X
                CoordSem.Y = Y - 1
            Case 3
                CoordSem.X = X + 1
                CoordSem.Y = Y - 1
            Case 4
                CoordSem.X = X - 1
                CoordSem.Y = Y
            Case 5
                CoordSem.X = X + 1
                CoordSem.Y = Y
            Case 6
                CoordSem.X = X - 1
                CoordSem.Y = Y + 1
            Case 7
                CoordSem.X = X
                CoordSem.Y = Y + 1
            Case 8
                CoordSem.X = X + 1
                CoordSem.Y = Y + 1

        End Select
        Return CoordSem
    End Function
    ''' <summary>
    ''' Only corrects a point that lies at most one grid size outside. Example with CasH 50: X -1
    ''' becomes 49 and X 50 becomes 0.
    ''' </summary>
    Public Function CorrPuntoToroidal(ByVal Pto As Point) As Point

        '---------------------------------------------------------------------------------------
        ' Procedure : CorrPuntoToroidal
        ' DateTime  : 21/08/2006 14:06
        ' Purpose   : Corrige un punto que ha cruzado el terreno. Sólo puede haberlo cruzado
        '             un punto horizontalmente y verticalmente (sólo una vez ambos).
        '---------------------------------------------------------------------------------------

        'Primeramente restablecemos las variables horizontal y vertical
        If Pto.X < 0 Then
            CorrPuntoToroidal.X = Configuracion.CfgTerr.CasH + Pto.X
        ElseIf Pto.X > Configuracion.CfgTerr.CasH - 1 Then
            CorrPuntoToroidal.X = Pto.X - Configuracion.CfgTerr.CasH
        Else
            CorrPuntoToroidal.X = Pto.X
        End If
        If Pto.Y < 0 Then
            CorrPuntoToroidal.Y = Configuracion.CfgTerr.CasV + Pto.Y
        ElseIf Pto.Y > Configuracion.CfgTerr.CasV - 1 Then
            CorrPuntoToroidal.Y = Pto.Y - Configuracion.CfgTerr.CasV
        Else
            CorrPuntoToroidal.Y = Pto.Y
        End If

    End Function
End Module
