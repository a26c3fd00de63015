''' <summary>El modelo de cada año (EjecucionModelo.EjecutarModelo) sobre tableros pequeños.</summary>
Public Class Modelo

    ''' <summary>
    ''' Each test begins from reset shared state on a 5×4 board. The species table gives Longeva and
    ''' Perenne eight seeds each, Trisemilla three, and Anual and Bianual one, with Anual living one
    ''' year and Bianual two.
    ''' </summary>
    Public Sub New()
        Estado.Reiniciar()
        Configuracion.CfgTerr.CasH = 5
        Configuracion.CfgTerr.CasV = 4
        Variables.Tipos = {Especie("Longeva", 10, 8), Especie("Anual", 1, 1), Especie("Bianual", 2, 1), Especie("Trisemilla", 10, 3), Especie("Perenne", 10, 8)}
    End Sub

    Private Shared Function Especie(ByVal Nombre As String, ByVal Vida As Integer, ByVal NSem As Integer) As Estructuras.Especie
        Return New Estructuras.Especie With {.Nombre = Nombre, .Vida = Vida, .NSem = NSem}
    End Function

    Private Shared Function Planta(ByVal Nombre As String, ByVal X As Integer, ByVal Y As Integer) As Estructuras.Planta
        Dim P As New Estructuras.Planta
        P.Ident.Nombre = Nombre
        P.DActuales.Posicion = New Point(X, Y)
        Return P
    End Function

    ''' <summary>Un año con estas plantas; devuelve las casillas de las que nacen en él.</summary>
    Private Shared Function Nacidas(ParamArray Iniciales() As Estructuras.Planta) As HashSet(Of Point)
        ' Nacidas replaces the whole plant array, clears the seeds and runs one year. It then
        ' asserts that no seed is left over and no two plants share a cell, and returns the cells
        ' of plants aged 0, which are the ones born that year.
        Variables.Plantas = Iniciales
        Variables.Semillas = Nothing
        EjecucionModelo.EjecutarModelo()
        Assert.Empty(Variables.Semillas)
        Assert.Equal(Variables.Plantas.Length, Variables.Plantas.Select(Function(P) P.DActuales.Posicion).Distinct().Count())
        Return New HashSet(Of Point)(Variables.Plantas.Where(Function(P) P.DActuales.Edad = 0).Select(Function(P) P.DActuales.Posicion))
    End Function

    ''' <summary>
    ''' Arguments are read as x,y pairs: Casillas(1, 0, 0, 1) gives {(1,0), (0,1)}. An odd trailing
    ''' value is dropped by the integer division.
    ''' </summary>
    Private Shared Function Casillas(ParamArray Puntos() As Integer) As HashSet(Of Point)
        Return New HashSet(Of Point)(Enumerable.Range(0, Puntos.Length \ 2).Select(Function(I) New Point(Puntos(2 * I), Puntos(2 * I + 1))))
    End Function

    <Fact>
    Public Sub ConBordesCerradosLasSemillasQuedanDentroEnEsquinasYBordes()
        ' With closed borders a Longeva produces seedlings in exactly its on-board neighbours.
        ' That is three cells at a corner, five on an edge and all eight at inner (2,1). No seed
        ' lands off the board.
        Assert.Equal(Casillas(1, 0, 0, 1, 1, 1), Nacidas(Planta("Longeva", 0, 0)))
        Assert.Equal(Casillas(3, 0, 3, 1, 4, 1), Nacidas(Planta("Longeva", 4, 0)))
        Assert.Equal(Casillas(0, 2, 1, 2, 1, 3), Nacidas(Planta("Longeva", 0, 3)))
        Assert.Equal(Casillas(3, 2, 4, 2, 3, 3), Nacidas(Planta("Longeva", 4, 3)))
        Assert.Equal(Casillas(1, 0, 3, 0, 1, 1, 2, 1, 3, 1), Nacidas(Planta("Longeva", 2, 0)))
        Assert.Equal(Casillas(1, 2, 2, 2, 3, 2, 1, 3, 3, 3), Nacidas(Planta("Longeva", 2, 3)))
        Assert.Equal(Casillas(0, 0, 1, 0, 1, 1, 0, 2, 1, 2), Nacidas(Planta("Longeva", 0, 1)))
        Assert.Equal(Casillas(3, 0, 4, 0, 3, 1, 3, 2, 4, 2), Nacidas(Planta("Longeva", 4, 1)))
        Assert.Equal(Casillas(1, 0, 2, 0, 3, 0, 1, 1, 3, 1, 1, 2, 2, 2, 3, 2), Nacidas(Planta("Longeva", 2, 1)))
    End Sub

    <Fact>
    Public Sub ConTerrenoToroidalLasSemillasPasanAlBordeOpuesto()
        ' In toroidal mode the neighbours wrap around, so all eight neighbours of (0,0) on the 5×4
        ' board are used. CorrPuntoToroidal wraps x by the width 5 and y by the height 4: (-1, 4)
        ' becomes (4, 0), and an in-board point is unchanged.
        Configuracion.CfgTerr.OpBordes = TOROIDAL
        Assert.Equal(Casillas(4, 3, 0, 3, 1, 3, 4, 0, 1, 0, 4, 1, 0, 1, 1, 1), Nacidas(Planta("Longeva", 0, 0)))
        Assert.Equal(New Point(4, 0), EjecucionModelo.CorrPuntoToroidal(New Point(-1, 4)))
        Assert.Equal(New Point(0, 3), EjecucionModelo.CorrPuntoToroidal(New Point(5, -1)))
        Assert.Equal(New Point(2, 2), EjecucionModelo.CorrPuntoToroidal(New Point(2, 2)))
    End Sub

    <Fact>
    Public Sub CadaPlantaSiembraTantasCasillasVecinasDistintasComoSemillasDa()
        ' Seed placement can vary between runs, so the check is repeated 20 times. Each run must
        ' produce three distinct cells within one step of (2,1).
        For Vez As Integer = 1 To 20
            Dim Nuevas As HashSet(Of Point) = Nacidas(Planta("Trisemilla", 2, 1))
            Assert.Equal(3, Nuevas.Count)
            Assert.True(Nuevas.All(Function(C) Math.Abs(C.X - 2) <= 1 And Math.Abs(C.Y - 1) <= 1))
        Next
    End Sub

    <Fact>
    Public Sub DosPlantasQueSiembranLaMismaCasillaDejanUnaSolaSemilla()
        ' On a 5×3 board, plants at (1,1) and (3,1) reach every cell. With their own two cells
        ' occupied, 13 seedlings remain. Cells in column 2, sown by both plants, yield one plant
        ' each. Columns 0 and 4 are reachable by only one parent, so their seedlings carry that
        ' parent's species.
        Configuracion.CfgTerr.CasV = 3
        Assert.Equal(13, Nacidas(Planta("Longeva", 1, 1), Planta("Perenne", 3, 1)).Count)
        Assert.True(Variables.Plantas.Where(Function(P) P.DActuales.Posicion.X = 0).All(Function(P) P.Ident.Nombre = "Longeva"))
        Assert.True(Variables.Plantas.Where(Function(P) P.DActuales.Posicion.X = 4).All(Function(P) P.Ident.Nombre = "Perenne"))
    End Sub

    <Fact>
    Public Sub LasPlantasEnvejecenYMuerenAlCumplirLaVidaDeSuEspecie()
        Dim Bianual As Estructuras.Planta = Planta("Bianual", 4, 3)
        ' Color, Vida and NSem are set on the plant itself, so the next assertion can check that
        ' they carry over through the yearly update.
        Bianual.Ident.Color = Color.Red
        Bianual.Genotipo.Vida = 2
        Bianual.Fenotipo.NSem = 1
        Nacidas(Planta("Anual", 0, 0), Bianual)
        ' The Anual (Vida 1) dies after its first year. Its cell stays empty because the Bianual's
        ' seed can only land next to (4,3).
        Assert.DoesNotContain(Variables.Plantas, Function(P) P.DActuales.Posicion = New Point(0, 0))
        ' La que sobrevive conserva su color, su genotipo y su fenotipo.
        Assert.Contains(Variables.Plantas, Function(P) P.Ident.Nombre = "Bianual" And P.DActuales.Edad = 1 And P.Ident.Color = Color.Red And P.Genotipo.Vida = 2 And P.Fenotipo.NSem = 1)

        ' A second year brings the Bianual to age 2, equal to its Vida, so it is removed. Every
        ' remaining plant must be younger than its species' Vida.
        EjecucionModelo.EjecutarModelo()
        Assert.True(Variables.Plantas.All(Function(P) P.DActuales.Edad < Variables.Tipos(ExtraerIndice(P.Ident.Nombre, Variables.Tipos)).Vida))
        Assert.DoesNotContain(Variables.Plantas, Function(P) P.DActuales.Edad = 2)
    End Sub

    <Fact>
    Public Sub LasSemillasSoloNacenEnCasillasLibres()
        Configuracion.CfgTerr.CasH = 3
        Configuracion.CfgTerr.CasV = 3
        ' A 3×3 board filled with nine Longevas has no free cell. No seed germinates, and all nine
        ' plants survive, aged from 0 to 1.
        Dim Llenas As Estructuras.Planta() = Enumerable.Range(0, 9).Select(Function(I) Planta("Longeva", I Mod 3, I \ 3)).ToArray()
        Assert.Empty(Nacidas(Llenas))
        Assert.Equal(9, Variables.Plantas.Length)
        Assert.True(Variables.Plantas.All(Function(P) P.DActuales.Edad = 1))
    End Sub
End Class
