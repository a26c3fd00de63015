''' <summary>Detrás de la comprobación de la edición gratuita: simulaciones (.dsm) y registro de
''' poblaciones (.rpb), por las funciones que llaman Archivo y la ventana de control.</summary>
Public Class Ficheros
    Implements IDisposable

    ''' <summary>
    ''' Each test writes to its own temporary file, which Dispose deletes.
    ''' </summary>
    Private ReadOnly Ruta As String = IO.Path.GetTempFileName()

    Public Sub New()
        Estado.Reiniciar()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(Ruta)
    End Sub

    <Fact>
    Public Sub LaSimulacionGrabadaSeLeeIgualAunqueSeGrabeEncimaDeOtra()
        ' Bianual is recoloured so that reading the file back must restore Violet instead of the
        ' default colour.
        Variables.Tipos(1).Color = Color.Violet
        Dim Pl(1) As Estructuras.Planta
        Pl(0).Ident.Nombre = "Anual" : Pl(0).DActuales.Posicion = New Point(3, 4)
        Pl(1).Ident.Nombre = "Bianual" : Pl(1).DActuales.Edad = 1 : Pl(1).DActuales.Posicion = New Point(49, 29)
        Dim Se(0) As Estructuras.Semilla
        Se(0).Ident.Nombre = "Bianual" : Se(0).DActuales.Posicion = New Point(7, 0)
        Dim PP() As TiposyNumPorColocar = {New TiposyNumPorColocar With {.NomTipo = "Anual", .PorPoner = 5, .Puestas = 1},
                                           New TiposyNumPorColocar With {.NomTipo = "Bianual", .PorPoner = 0, .Puestas = 1}}

        ' The same data is written twice to one path. The read-back must match a single write, so
        ' the second write replaces the first.
        Assert.True(FuncionesFicheros.GrabarSimulacion(Ruta, Pl, Se, Variables.Tipos, PP))
        Assert.True(FuncionesFicheros.GrabarSimulacion(Ruta, Pl, Se, Variables.Tipos, PP))
        Dim Tip() As Estructuras.Especie = Variables.Tipos
        ' Reiniciar runs before reading so every asserted value can only come from the file.
        Estado.Reiniciar()
        FuncionesFicheros.LeerSimulacion(Ruta)

        Assert.Equal(Tip.Select(Function(T) T.Nombre & T.Vida & T.NSem & T.Color.Name), Variables.Tipos.Select(Function(T) T.Nombre & T.Vida & T.NSem & T.Color.Name))
        Assert.Equal({"Anual 0 {X=3,Y=4}", "Bianual 1 {X=49,Y=29}"}, Variables.Plantas.Select(Function(P) P.Ident.Nombre & " " & P.DActuales.Edad & " " & P.DActuales.Posicion.ToString()))
        Assert.Equal({"Bianual {X=7,Y=0}"}, Variables.Semillas.Select(Function(S) S.Ident.Nombre & " " & S.DActuales.Posicion.ToString()))
        ' Each string is name, PorPoner and Puestas joined: for example, "Anual51" is Anual with 5
        ' to place and 1 placed.
        Assert.Equal({"Anual51", "Bianual01"}, Variables.PPColocar.Select(Function(P) P.NomTipo & P.PorPoner & P.Puestas))
    End Sub

    <Fact>
    Public Sub UnFicheroQueNoSePuedeEscribirNiLeerSeAvisaYNoCargaNada()
        ' The file sits inside a folder that does not exist, so both writing and reading fail.
        Dim Mala As String = IO.Path.Combine(Ruta & ".no", "s.dsm")
        Using Respuesta As New Contestador("OK")
            Assert.False(FuncionesFicheros.GrabarSimulacion(Mala, Variables.Plantas, Variables.Semillas, Variables.Tipos, Variables.PPColocar))
            Assert.Equal("Error al guardar las especies de plantas", Respuesta.Mensajes.Single())
        End Using
        ' The failed read leaves Tipos and PPColocar as Nothing instead of the defaults that
        ' Reiniciar loaded.
        FuncionesFicheros.LeerSimulacion(Mala)
        Assert.Null(Variables.Tipos)
        Assert.Null(Variables.PPColocar)
    End Sub

    <Fact>
    Public Sub ElRegistroDePoblacionesTieneCabeceraYUnaLineaPorAño()
        ' The header is "Año", the species and "TOTAL", separated by tabs. Each GrabarLineaPobl
        ' call adds one tab-separated line, starting with the year number it is given.
        Assert.True(FuncionesFicheros.GrabarCabecPobl({"Anual", "Bianual"}, Ruta))
        Assert.True(FuncionesFicheros.GrabarLineaPobl({"3", "1", "4"}, 1, Ruta))
        Assert.True(FuncionesFicheros.GrabarLineaPobl({"5", "0", "5"}, 2, Ruta))
        Assert.Equal({"Año" & vbTab & "Anual" & vbTab & "Bianual" & vbTab & "TOTAL", "1" & vbTab & "3" & vbTab & "1" & vbTab & "4", "2" & vbTab & "5" & vbTab & "0" & vbTab & "5"},
                     IO.File.ReadAllLines(Ruta))
    End Sub
End Class
