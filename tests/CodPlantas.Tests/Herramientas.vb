''' <summary>Herramientas > Generador números aleatorios (FrmGenNumAl) y Ayuda > ¿Le gusta este
''' programa? y Acerca de, abiertos desde el menú de la ventana principal.</summary>
Public Class Herramientas
    Implements IDisposable

    Private ReadOnly Principal As FrmMDI

    Public Sub New()
        Estado.Reiniciar()
        Principal = Estado.AbrirPrincipal()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Principal.Dispose()
    End Sub

    <Fact>
    Public Sub ElGeneradorCuentaCadaValorYSuPorcentaje()
        ' MnuHerr1 opens the generator as an MDI child of the main window.
        Principal.MnuHerr1.PerformClick()
        Dim Generador As FrmGenNumAl = Principal.MdiChildren.OfType(Of FrmGenNumAl)().Single()
        Using Respuesta As New Contestador("OK")
            ' Non-numeric text is rejected with a single message.
            Generador.TxtNumTir.Text = "diez"
            Generador.BtnEjecutar.PerformClick()
            Assert.Equal("Debe introducir un número entero", Respuesta.Mensajes.Single())
        End Using

        ' 2000 draws over ten values average 200 each. The assertions only require more than 100
        ' for each value and a total of 2000.
        Generador.TxtNumTir.Text = "2000"
        Generador.BtnEjecutar.PerformClick()
        Dim Veces() As Label = {Generador.Vez1, Generador.Vez2, Generador.Vez3, Generador.Vez4, Generador.Vez5, Generador.Vez6, Generador.Vez7, Generador.Vez8, Generador.Vez9, Generador.Vez10}
        Dim Porcentajes() As Label = {Generador.Por1, Generador.Por2, Generador.Por3, Generador.Por4, Generador.Por5, Generador.Por6, Generador.Por7, Generador.Por8, Generador.Por9, Generador.Por10}
        Assert.Equal(2000, Veces.Sum(Function(V) CInt(V.Text)))
        Assert.True(Veces.All(Function(V) CInt(V.Text) > 100))
        ' Each percentage is the count / 2000 × 100 through Redondea4D. For example, 205 shows as
        ' "10.25%".
        Assert.Equal(Veces.Select(Function(V) Redondea4D(CInt(V.Text) / 2000 * 100) & "%"), Porcentajes.Select(Function(P) P.Text))
    End Sub

    <Fact>
    Public Sub LosEnlacesDeLeGustaLlevanSuDireccion()
        Dim Datos As String() = Nothing
        ' With no buttons given, any message box gets OK. The queued action handles the window
        ' that opens, reads the LinkData of the last link of each label, then closes the window.
        Using Respuesta As New Contestador()
            Respuesta.Luego(Sub(F)
                                Dim LeGusto As FrmLeGusto = DirectCast(F, FrmLeGusto)
                                Datos = {LeGusto.EtPatro, LeGusto.EtRegis, LeGusto.EtPagOficial}.Select(Function(E) CStr(E.Links(E.Links.Count - 1).LinkData)).ToArray()
                                F.Close()
                            End Sub)
            ' PerformClick returns only after the queued action has closed the window.
            Principal.MnuAyu3.PerformClick()
        End Using
        Assert.Equal({"http://www.softwarehouse.example/siveace/index.php?var=registrar.htm",
                      "http://www.softwarehouse.example/siveace/index.php?var=registrar.htm",
                      "http://www.softwarehouse.example/siveace.htm"}, Datos)
    End Sub

    <Fact>
    Public Sub AcercaDeMuestraLogoVersionEdicionYEnlaces()
        ' Vista and Logo are captured inside the action so they can be checked after the window
        ' has been closed.
        Dim Vista As AcercaDe = Nothing
        Dim Logo As Image = Nothing
        Using Respuesta As New Contestador()
            Respuesta.Luego(Sub(F)
                                Vista = DirectCast(F, AcercaDe)
                                Logo = Vista.LogoGalvilix.Image
                                Vista.BotonCerrar.PerformClick()
                            End Sub)
            Principal.MnuAyu4.PerformClick()
        End Using
        Assert.False(Vista.Visible)
        Assert.NotNull(Logo)
        Assert.StartsWith("Versión: ", Vista.EtVersion.Text)
        Assert.Equal("Versión gratuita", Vista.EtAutorizacion.Text)
        ' The first link of EtVinculo covers the company name within the label text, found by its
        ' Start and Length.
        Dim Empresa As LinkLabel.Link = Vista.EtVinculo.Links(0)
        Assert.Equal("Plantasoft S.L.L.", Vista.EtVinculo.Text.Substring(Empresa.Start, Empresa.Length))
        Assert.Equal({"http://www.plantasoft.example", "http://www.plantasoft.example/proyecto.htm"},
                     {CStr(Empresa.LinkData), CStr(Vista.EtVinSiveace.Links(0).LinkData)})
    End Sub
End Class
