''' <summary>Las reglas sueltas en que descansan los trabajos: casillas del tablero, cadenas del INI,
''' redondeo de porcentajes, filtros de cifras y nombres de colores.</summary>
Public Class Reglas

    <Fact>
    Public Sub CalcularCoorTableroDaLaCasillaDeCadaPixel()
        ' In this call, pixels 1–20 across and 1–10 down fall in cell 0. Pixel (21, 41) lands in
        ' cell (1, 4), and pixel (0, 0) gives (-1, -1).
        Dim Casilla = Function(X As Integer, Y As Integer) FuncionesTablero.CalcularCoorTablero(X, Y, 500, 300, 20, 10)
        Assert.Equal(New Point(0, 0), Casilla(1, 1))
        Assert.Equal(New Point(0, 0), Casilla(20, 10))
        Assert.Equal(New Point(1, 4), Casilla(21, 41))
        Assert.Equal(New Point(-1, -1), Casilla(0, 0))
    End Sub

    <Fact>
    Public Sub DivideCadPartePorAlmohadillas()
        ' The text is split at every '#'. An empty piece after a trailing '#' comes back as
        ' Nothing, and the empty string yields a one-element array holding Nothing.
        Assert.Equal({"Español", "A", "C"}, FuncionesGenerales.DivideCad("Español#A#C"))
        Assert.Equal({"Anual", "30"}, FuncionesGenerales.DivideCad("Anual#30"))
        Assert.Equal({"a", Nothing}, FuncionesGenerales.DivideCad("a#"))
        Assert.Equal({CStr(Nothing)}, FuncionesGenerales.DivideCad(""))
    End Sub

    <Fact>
    Public Sub Redondea4DDejaCuatroDecimales()
        ' Redondea4D returns text, which is why its results go through CDbl, and a whole number
        ' gives "25" with no decimals. Redondea4Dold likewise keeps no trailing zeros, giving
        ' "1.5" and "5".
        Assert.Equal(1.2346, CDbl(FuncionesGenerales.Redondea4D(1.23456)))
        Assert.Equal(66.6667, CDbl(FuncionesGenerales.Redondea4D(200 / 3)))
        Assert.Equal("25", FuncionesGenerales.Redondea4D(25))
        Assert.Equal({"1.2346", "1.5", "5"}, {FuncionesGenerales.Redondea4Dold(1.23456), FuncionesGenerales.Redondea4Dold(1.5), FuncionesGenerales.Redondea4Dold(5)})
    End Sub

    ''' <summary>Las cajas de números de FrmAuxTYN y de FrmConfigSimula, tecla a tecla.</summary>
    <Fact>
    Public Sub LosFiltrosDeCifrasQuitanLasLetras()
        Estado.Reiniciar()
        Using Dialogo As New FrmAuxTYN, Configurar As New FrmConfigSimula
            ' TxtNum drops letters and honours Backspace: typing "1a2", Backspace, "5" leaves
            ' "15".
            Teclear(Dialogo.TxtNum, "1a2" & ChrW(Keys.Back) & "5")
            Assert.Equal("15", Dialogo.TxtNum.Text)

            Configurar.PLetales.Text = ""
            ' PLetales keeps commas and periods while only digits and separators are typed. Once
            ' the letter x is typed, the box is left holding only the digits "251".
            Teclear(Configurar.PLetales, "2,5.1")
            Assert.Equal("2,5.1", Configurar.PLetales.Text)
            Teclear(Configurar.PLetales, "x")
            Assert.Equal("251", Configurar.PLetales.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LosNombresDeColoresSeTraducenEnLosDosSentidos()
        ' ColoresSistema fills Variables.Colores with eight colours in this order. Translating
        ' each name to Spanish and back returns the original, and names outside the list give
        ' Nothing in either direction.
        DatosDefecto.ColoresSistema()
        Assert.Equal({"Negro", "Rojo", "Azul", "Amarillo", "Naranja", "Marrón", "Violeta", "Verde"}, Variables.Colores.Select(Function(C) DatosDefecto.TraducirNomColorSis(C.Name)))
        Assert.True(Variables.Colores.All(Function(C) DatosDefecto.DesTraducirNomColorSis(DatosDefecto.TraducirNomColorSis(C.Name)) = C.Name))
        Assert.Null(DatosDefecto.TraducirNomColorSis("Pink"))
        Assert.Null(DatosDefecto.DesTraducirNomColorSis("Rosa"))
    End Sub
End Class
