''' <summary>Ejecución > Iniciar: la ventana de control (FrmControlSimulacion) y el dibujo (FrmSimulacion).</summary>
Public Class Ejecucion
    Implements IDisposable

    ''' <summary>
    ''' Each test gets the main window with its notice already answered.
    ''' </summary>
    Private ReadOnly Principal As FrmMDI

    Public Sub New()
        Estado.Reiniciar()
        Principal = Estado.AbrirPrincipal()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Variables.Frm holds the drawing window when a simulation has started. The null check
        ' covers tests that never open it.
        Variables.Frm?.Dispose()
        Principal.Dispose()
    End Sub

    ''' <summary>
    ''' The control window is looked up among the MDI children on every call, because the menu
    ''' creates it and closing it removes it.
    ''' </summary>
    Private Function Control() As FrmControlSimulacion
        Return Principal.MdiChildren.OfType(Of FrmControlSimulacion)().Single()
    End Function

    ''' <summary>
    ''' Fila reads a label that the control window creates by name in GrupoRes. For example,
    ''' EtNombre0, NumPl0 and EtPorc0 belong to the first species.
    ''' </summary>
    Private Function Fila(ByVal Nombre As String) As String
        Return Control().GrupoRes.Controls(Nombre).Text
    End Function

    <Fact>
    Public Sub SinPlantasColocadasIniciarLoAvisa()
        Using Respuesta As New Contestador("OK", "OK", "OK")
            ' After Reiniciar, PPColocar is an empty array, and Nothing must give the same
            ' warning. Neither case opens a child window.
            Principal.MnuEje1.PerformClick()
            ' Tampoco hay plantas cuando la lectura de una simulación ha fallado.
            Variables.PPColocar = Nothing
            Principal.MnuEje1.PerformClick()
            Assert.Empty(Principal.MdiChildren)

            ' With species pending but no plants, a different warning is shown. The control window
            ' still opens, with Operaciones disabled.
            Variables.PPColocar = {New TiposyNumPorColocar With {.NomTipo = "Anual", .PorPoner = 3}}
            Variables.Plantas = New Estructuras.Planta() {}
            Principal.MnuEje1.PerformClick()
            Assert.Equal({"No hay plantas colocadas. Debe definir la posición inicial del tablero antes de empezar",
                          "No hay plantas colocadas. Debe definir la posición inicial del tablero antes de empezar",
                          "No hay ninguna planta colocada. Debe colocar al menos una de cualquier tipo para que la simulación comience"}, Respuesta.Mensajes)
        End Using
        Assert.False(Control().BtnOperaciones.Enabled)
        ' With nothing running, Detener closes the window without asking, so no Contestador is
        ' needed.
        Control().BtnDetener.PerformClick()
        Assert.Empty(Principal.MdiChildren)
    End Sub

    <Fact>
    Public Sub CadaAñoMuestraElTotalYCadaEspecieHastaQueSeCierra()
        ' Four plants, 3 Anual and 1 Bianual, must show a total of 4 with 75% and 25%.
        Variables.PPColocar = {New TiposyNumPorColocar With {.NomTipo = "Anual", .Puestas = 3}, New TiposyNumPorColocar With {.NomTipo = "Bianual", .Puestas = 1}}
        Variables.Plantas = New Estructuras.Planta(3) {}
        For I As Integer = 0 To 3
            Variables.Plantas(I).Ident.Nombre = If(I < 3, "Anual", "Bianual")
            Variables.Plantas(I).DActuales.Posicion = New Point(10 * I + 5, 10)
        Next
        Principal.MnuEje1.PerformClick()
        Assert.Equal({"4", "0", "Anual", "3", "75%", "Bianual", "1", "25%"},
                     {Control().EtNumTot.Text, Control().EtAño.Text, Fila("EtNombre0"), Fila("NumPl0"), Fila("EtPorc0"), Fila("EtNombre1"), Fila("NumPl1"), Fila("EtPorc1")})

        Using Respuesta As New Contestador("OK")
            Control().BtnOperaciones.PerformClick()
            Assert.Equal("Debe indicar un intervalo de tiempo entre años de la simulación", Respuesta.Mensajes.Single())
        End Using
        ' An interval must be chosen before Operaciones will start; index 0 is the first one.
        Control().CmbIntervalo.SelectedIndex = 0
        Control().BtnOperaciones.PerformClick()
        Assert.True(Variables.EnEjecucion And Variables.Frm.Visible)
        ' Pumping messages for 1.3 s lets the timer advance the years. The assertion below accepts
        ' year 2 or 3.
        Estado.Atender(1300)

        ' A second click pauses the run: the button reads Continuar and EnEjecucion goes false.
        Control().BtnOperaciones.PerformClick()
        Assert.Equal("Continuar", Control().BtnOperaciones.Text)
        Assert.False(Variables.EnEjecucion)
        Dim Año As Integer = CInt(Control().EtAño.Text)
        Assert.InRange(Año, 2, 3)
        Dim Anuales As Integer = Variables.Plantas.Count(Function(P) P.Ident.Nombre = "Anual")
        ' Each percentage is the species share × 100 passed through Redondea4D with "%" appended,
        ' matching the populations at the pause.
        Assert.Equal({CStr(Variables.Plantas.Length), CStr(Anuales), Redondea4D(Anuales / Variables.Plantas.Length * 100) & "%"},
                     {Control().EtNumTot.Text, Fila("NumPl0"), Fila("EtPorc0")})
        ' Another 700 ms of message pumping while paused must leave the year unchanged.
        Estado.Atender(700)
        Assert.Equal(CStr(Año), Control().EtAño.Text)

        ' Yes to the confirmation ends the simulation. The child window closes, Frm goes to
        ' Nothing and both arrays are emptied.
        Using Respuesta As New Contestador("Yes")
            Control().BtnDetener.PerformClick()
            Assert.Equal("Todos los datos se perderán. ¿Desea finalizar la simulación?", Respuesta.Mensajes.Single())
        End Using
        Assert.Empty(Principal.MdiChildren)
        Assert.Null(Variables.Frm)
        Assert.Empty(Variables.Plantas)
        Assert.Empty(Variables.PPColocar)
    End Sub
End Class
