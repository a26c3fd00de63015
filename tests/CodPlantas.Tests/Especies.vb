''' <summary>Ficheros de especies (.des) a través de FrmElegirEspecies, como se lo pasa FrmMDI.</summary>
Public Class Especies
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates the file. RutaCoG points at it so that FrmElegirEspecies saves to
    ''' and loads from it.
    ''' </summary>
    Private ReadOnly Ruta As String = IO.Path.GetTempFileName()
    Private ReadOnly Tres() As Estructuras.Especie

    Public Sub New()
        Estado.Reiniciar()
        ' A third type, Perenne, is appended to the two defaults.
        ReDim Preserve Variables.Tipos(2)
        With Variables.Tipos(2)
            .Nombre = "Perenne"
            .Vida = 5
            .NSem = 3
            .Color = Color.Blue
        End With
        ' Tres holds the same array as Variables.Tipos at this point, not a copy.
        Tres = Variables.Tipos
        Variables.RutaCoG = Ruta
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(Ruta)
    End Sub

    ''' <summary>
    ''' Datos flattens each species to "Nombre/Vida/NSem/ColorName", such as "Anual/1/2/Black", so
    ''' comparisons cover all four fields.
    ''' </summary>
    Private Shared Function Datos(ByVal Tip() As Estructuras.Especie) As String()
        Return Tip.Select(Function(T) T.Nombre & "/" & T.Vida & "/" & T.NSem & "/" & T.Color.Name).ToArray()
    End Function

    <Fact>
    Public Sub GuardarTodasYGuardarSeleccionadasEscribenElFichero()
        ' TipOpFEE decides whether the form saves or loads. Its button texts follow from it, as
        ' the assertion shows.
        Variables.TipOpFEE = "Guar"
        Using Respuesta As New Contestador("OK", "OK"), Elegir As New FrmElegirEspecies
            Elegir.Show()
            Assert.Equal("Guardar todas", Elegir.BtnTodas.Text)

            Elegir.BtnTodas.PerformClick()
            Assert.Equal(Datos(Tres), Datos(FuncionesFicheros.LeerEspecies(Ruta)))

            ' Only rows 0 and 2 are selected, and the file then holds just those two, replacing
            ' the earlier three.
            Elegir.LstTipos.SetSelected(0, True)
            Elegir.LstTipos.SetSelected(2, True)
            Elegir.BtnUnas.PerformClick()
            Assert.Equal({"Anual/1/2/Black", "Perenne/5/3/Blue"}, Datos(FuncionesFicheros.LeerEspecies(Ruta)))
            Assert.Equal({"Operación finalizada", "Operación finalizada"}, Respuesta.Mensajes)
        End Using
    End Sub

    <Fact>
    Public Sub CargarSeleccionadasYCargarTodasAñadenLasEspecies()
        FuncionesFicheros.GrabarEspecies(Ruta, Tres)
        ' The two default types are restored before loading, so loading Perenne gives back exactly
        ' the three in Tres.
        DatosDefecto.TiposDefecto()
        Variables.TipOpFEE = "Carg"
        Using Elegir As New FrmElegirEspecies
            Elegir.Show()
            Assert.Equal({"Anual", "Bianual", "Perenne"}, Elegir.LstTipos.Items.Cast(Of String))

            Elegir.LstTipos.SetSelected(2, True)
            ' The colour combo shows Azul for the stored Blue.
            Assert.Equal({"Perenne", "5", "3", "Azul"}, {Elegir.TxtNomEsp.Text, Elegir.CmbAñosV.Text, Elegir.CmbNSem.Text, Elegir.CmbColor.Text})
            Elegir.BtnUnas.PerformClick()
            Assert.Equal(Datos(Tres), Datos(Variables.Tipos))

            ' Loading all appends the three again, giving six entries; duplicates are not
            ' filtered.
            Elegir.BtnTodas.PerformClick()
            Assert.Equal(Datos(Tres).Concat(Datos(Tres)), Datos(Variables.Tipos))
        End Using
    End Sub
End Class
