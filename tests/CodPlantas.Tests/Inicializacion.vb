''' <summary>Plantas iniciales (FrmInicializacion) y su diálogo de especie y número (FrmAuxTYN).</summary>
Public Class Inicializacion
    Implements IDisposable

    ''' <summary>
    ''' The field is not ReadOnly because Abrir can replace the form within one test.
    ''' </summary>
    Private Formulario As FrmInicializacion

    Public Sub New()
        Estado.Reiniciar()
        ReDim Preserve Variables.Tipos(2)
        ' A third type is added with only a name.
        Variables.Tipos(2).Nombre = "Perenne"
    End Sub

    ''' <summary>Abre la ventana con estas especies y números, como los deja FrmAuxTYN.</summary>
    Private Sub Abrir(ParamArray EspeciesYNumeros() As Object)
        ' The arguments alternate species name and count. For example, ("Anual", 30, "Bianual",
        ' 20) gives 4 \ 2 − 1 = 1, so two entries; no arguments give −1, an empty array.
        Variables.PPColocar = New TiposyNumPorColocar(EspeciesYNumeros.Length \ 2 - 1) {}
        For I As Integer = 0 To UBound(Variables.PPColocar)
            Variables.PPColocar(I).NomTipo = CStr(EspeciesYNumeros(2 * I))
            Variables.PPColocar(I).PorPoner = CInt(EspeciesYNumeros(2 * I + 1))
        Next
        ' A second Abrir in the same test disposes the previous form first.
        Formulario?.Dispose()
        Formulario = New FrmInicializacion
        Formulario.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Formulario.Dispose()
    End Sub

    ''' <summary>Rellena el diálogo que abre el botón y pulsa su operación con cada número dado.</summary>
    Private Shared Function Dialogo(ByVal Especie As String, ParamArray Numeros() As String) As Action(Of Form)
        ' The action fills the species only while its combo is enabled. It then tries each number
        ' in turn in the same dialog, pressing BtnOper after each one, so a rejected attempt can
        ' be followed by another.
        Return Sub(F)
                   Dim Aux As FrmAuxTYN = DirectCast(F, FrmAuxTYN)
                   If Aux.CmbTipos.Enabled Then Aux.CmbTipos.Text = Especie
                   For Each Numero As String In Numeros
                       If Aux.TxtNum.Enabled Then Aux.TxtNum.Text = Numero
                       Aux.BtnOper.PerformClick()
                   Next
               End Sub
    End Function

    ''' <summary>
    ''' Cuenta counts placed plants by species name.
    ''' </summary>
    Private Shared Function Cuenta(ByVal Especie As String) As Integer
        Return Variables.Plantas.Count(Function(P) P.Ident.Nombre = Especie)
    End Function

    <Fact>
    Public Sub AgregarTipoRechazaEspecieONumeroVacioDemasiadasPlantasYEspecieRepetida()
        Abrir()
        ' Como lo deja la lectura fallida de una simulación.
        Variables.PPColocar = Nothing
        Using Respuesta As New Contestador()
            ' Each of the four Agregar clicks gets its own queued action. The first retries inside
            ' one dialog: empty species, then empty number, then 30. Then 1471 exceeds the limit,
            ' since 30 + 1471 = 1501 > 1500 (the default 50 × 30 board). After that, 20 Bianual is
            ' accepted and a second Anual is refused.
            Respuesta.Luego(Sub(F)
                                Dialogo("", "5").Invoke(F)
                                Dialogo("Anual", "", "30").Invoke(F)
                            End Sub).Luego(Dialogo("Bianual", "1471")).Luego(Dialogo("Bianual", "20")).Luego(Dialogo("Anual", "5"))
            For I As Integer = 1 To 4
                Formulario.BtnAgregar.PerformClick()
            Next
            Assert.Equal({"Debe elegir la especie de las plantas", "Debe introducir algún valor para el número de plantas",
                          "No pueden colocarse más de 1500 plantas en este tablero",
                          "Ya ha introducido un número de plantas para esta especie."}, Respuesta.Mensajes)
        End Using
        ' Each list item is shown as name#count.
        Assert.Equal({"Anual#30", "Bianual#20"}, Formulario.LstTipyNum.Items.Cast(Of String))
        Assert.Equal({30, 20}, Variables.PPColocar.Select(Function(P) P.PorPoner))
    End Sub

    <Fact>
    Public Sub ModificarNumeroYBorrarTipoRespetanLasPlantasColocadas()
        ' On TerrenoPeq each cell spans 10 pixels, so clicks at x 5, 15 and 25 place plants in
        ' cells 0, 1 and 2 of row 0: two Anual and then one Bianual.
        Abrir("Anual", 30, "Bianual", 20)
        Formulario.OpcIntrod.Checked = True
        Formulario.CmbEnColocacion.SelectedIndex = 0
        Pulsar(Formulario.TerrenoPeq, 5, 5)
        Pulsar(Formulario.TerrenoPeq, 15, 5)
        Formulario.CmbEnColocacion.SelectedIndex = 1
        Pulsar(Formulario.TerrenoPeq, 25, 5)

        Formulario.LstTipyNum.SelectedIndex = 0
        ' The answers are: OK to the rejected count, Yes to the delete prompt, OK to its result.
        Using Respuesta As New Contestador("OK", "Yes", "OK")
            Respuesta.Luego(Dialogo("", "1")).Luego(Dialogo("", "12"))
            ' 1 is below the 2 Anual already placed, so it is refused. 12 is then accepted as 10
            ' still to place plus 2 placed.
            Formulario.BtnModNum.PerformClick()
            ' The list row is selected again before the second attempt.
            Formulario.LstTipyNum.SelectedIndex = 0
            Formulario.BtnModNum.PerformClick()
            Assert.Equal({10, 2}, {Variables.PPColocar(0).PorPoner, Variables.PPColocar(0).Puestas})

            ' The delete button opens the same dialog, which is just confirmed through its
            ' operation button.
            Respuesta.Luego(Dialogo("", ""))
            Formulario.LstTipyNum.SelectedIndex = 1
            Formulario.BtnElim.PerformClick()
            Assert.Equal({"Hay colocadas en el tablero más plantas de esta clase que el nuevo número indicado." & vbCrLf &
                          "Elimine del tablero las que desee antes de modificar el número total.",
                          "¿Desea eliminar las 20 plantas de la especie Bianual?", "Operación realizada"}, Respuesta.Mensajes)
        End Using
        Assert.Equal({"Anual#12"}, Formulario.LstTipyNum.Items.Cast(Of String))
        ' Deleting Bianual also removes its placed plant, leaving the two Anual.
        Assert.Equal({"Anual", "Anual"}, Variables.Plantas.Select(Function(P) P.Ident.Nombre))
    End Sub

    <Fact>
    Public Sub ColocacionManualConElBotonIzquierdoYElDerecho()
        Abrir("Anual", 2)
        Formulario.OpcIntrod.Checked = True
        ' In manual mode the start button becomes "Guardar y salir".
        Assert.Equal("Guardar y salir", Formulario.BtnComenzar.Text)
        Formulario.CmbEnColocacion.SelectedIndex = 0

        Using Respuesta As New Contestador()
            ' Pixel coordinates map to cells by dividing by 10. Taking each click in order: (5,5)
            ' places a plant in cell (0,0), and the repeat finds it occupied. (105,55) places the
            ' second plant in (10,5), so (205,205) is refused because all are placed. The right
            ' click on the empty (20,20) is refused, and the right click at (5,5) frees (0,0).
            Pulsar(Formulario.TerrenoPeq, 5, 5)
            Pulsar(Formulario.TerrenoPeq, 5, 5)
            Pulsar(Formulario.TerrenoPeq, 105, 55)
            Pulsar(Formulario.TerrenoPeq, 205, 205)
            Pulsar(Formulario.TerrenoPeq, 205, 205, MouseButtons.Right)
            Pulsar(Formulario.TerrenoPeq, 5, 5, MouseButtons.Right)
            Assert.Equal({"Colocadas: 1", "Por colocar: 1"}, {Formulario.EtColocadas.Text, Formulario.EtFaltan.Text})
            ' (295,195) fills cell (29,19) with the freed plant. (305,195) is then refused because
            ' both are placed again.
            Pulsar(Formulario.TerrenoPeq, 295, 195)
            Pulsar(Formulario.TerrenoPeq, 305, 195)
            Assert.Equal({"Casilla ocupada",
                          "Ya ha colocado todas las plantas del tipo: Anual",
                          "La casilla está libre. No puede quitar una planta de donde no la hay.",
                          "Ya ha colocado todas las plantas del tipo: Anual"}, Respuesta.Mensajes)
        End Using
        ' The plant removed from (0,0) is gone and the rest keep their order.
        Assert.Equal({New Point(10, 5), New Point(29, 19)}, Variables.Plantas.Select(Function(P) P.DActuales.Posicion))
        ' Placed plants take their data from the Anual type: Vida 1 and NSem 2.
        Assert.True(Variables.Plantas.All(Function(P) P.Genotipo.Nombre = "Anual" And P.Genotipo.Vida = 1 And P.Fenotipo.NSem = 2))

        Formulario.BtnComenzar.PerformClick()
        Assert.True(Formulario.IsDisposed)
    End Sub

    <Fact>
    Public Sub DistribuirAleatoriamenteYEmpezarDeNuevo()
        ' With nothing to place, starting shows one message.
        Abrir()
        Using Respuesta As New Contestador()
            Formulario.BtnComenzar.PerformClick()
            Assert.Equal("No hay plantas que colocar", Respuesta.Mensajes.Single())
        End Using
        Abrir("Anual", 30, "Bianual", 20)
        Formulario.OpcIntrod.Checked = True
        Formulario.CmbEnColocacion.SelectedIndex = 0
        ' One Anual is placed by hand before switching to random mode, so 29 Anual and 20 Bianual
        ' remain to be placed at random.
        Pulsar(Formulario.TerrenoPeq, 5, 5)
        Formulario.OpcAleat.Checked = True
        Using Respuesta As New Contestador("OK", "Yes")
            ' Random placement raises no message. Afterwards the counts match the targets and all
            ' 50 positions are distinct and inside the 50 × 30 board.
            Formulario.BtnComenzar.PerformClick()

            Assert.Equal({30, 20}, {Cuenta("Anual"), Cuenta("Bianual")})
            Assert.Equal(50, Variables.Plantas.Select(Function(P) P.DActuales.Posicion).Distinct().Count())
            Assert.True(Variables.Plantas.All(Function(P) P.DActuales.Posicion.X >= 0 And P.DActuales.Posicion.X < 50 And P.DActuales.Posicion.Y >= 0 And P.DActuales.Posicion.Y < 30))
            ' Each type now has 0 to place and all of its plants placed.
            Assert.Equal({0, 30, 0, 20}, Variables.PPColocar.SelectMany(Function(P) {P.PorPoner, P.Puestas}))
            Formulario.LstTipyNum.SelectedIndex = 0
            ' With everything placed, modifying or deleting a type is disabled.
            Assert.False(Formulario.BtnModNum.Enabled Or Formulario.BtnElim.Enabled)
            ' Starting again with nothing left gives "Ya se han colocado todas las plantas",
            ' answered OK.
            Formulario.BtnComenzar.PerformClick()

            ' Yes to clearing removes every plant and moves the placed counts back to the counts
            ' still to place.
            Formulario.BtnBorrar.PerformClick()
            Assert.Equal({"Ya se han colocado todas las plantas",
                          "Va a eliminar todas las plantas colocadas. ¿Desea continuar?"}, Respuesta.Mensajes)
        End Using
        Assert.Empty(Variables.Plantas)
        ' Each type has its full count to place again and none placed, and the buttons are enabled
        ' once more.
        Assert.Equal({30, 0, 20, 0}, Variables.PPColocar.SelectMany(Function(P) {P.PorPoner, P.Puestas}))
        Formulario.LstTipyNum.SelectedIndex = 1
        Assert.True(Formulario.BtnModNum.Enabled And Formulario.BtnElim.Enabled)
    End Sub
End Class
