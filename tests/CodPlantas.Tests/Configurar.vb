''' <summary>Configurar datos generales simulación (FrmConfigSimula): terreno y especies.</summary>
Public Class Configurar
    Implements IDisposable

    ''' <summary>
    ''' A new form is shown for each Fact, with the second page selected.
    ''' </summary>
    Private ReadOnly Formulario As FrmConfigSimula

    Public Sub New()
        Estado.Reiniciar()
        Formulario = New FrmConfigSimula
        Formulario.Show()
        Formulario.Organizador.SelectedTab = Formulario.Pagina2
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposing a form that a successful Aceptar already disposed has no further effect in
        ' Windows Forms.
        Formulario.Dispose()
    End Sub

    ''' <summary>En Windows la carga del formulario llega antes de que se vea ninguna página.</summary>
    <Fact>
    Public Sub ElFormularioSeCargaAntesDeMostrarse()
        Using Oculto As New FrmConfigSimula
            ' OnLoad is invoked by reflection on a form that is never shown. This checks that the
            ' Load handler alone fills TxtH with the default 50.
            GetType(Form).GetMethod("OnLoad", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Oculto, {EventArgs.Empty})
            Assert.Equal("50", Oculto.TxtH.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ElTerrenoSeGuardaYDemasiadasCasillasDejanElFormularioAbierto()
        ' With default settings the toroidal option and the cell-size combo start disabled.
        Assert.False(Formulario.OpTab2.Enabled Or Formulario.CmbTam.Enabled)
        Assert.Equal({"50", "30", "Máx. 63", "Máx. 36"}, {Formulario.TxtH.Text, Formulario.TxtV.Text, Formulario.EtMaxHor.Text, Formulario.EtMaxVer.Text})

        ' There is one OK per rejected Aceptar: first the out-of-range values, then the empty
        ' ones. Each rejection keeps the form visible.
        Using Respuesta As New Contestador("OK", "OK")
            Formulario.TxtH.Text = "64"
            Formulario.TxtV.Text = "37"
            Formulario.BtnAceptar.PerformClick()
            Assert.True(Formulario.Visible)
            ' CasH is still 50, so rejected input is never written to CfgTerr.
            Assert.Equal(50, Configuracion.CfgTerr.CasH)

            Formulario.TxtH.Text = ""
            Formulario.TxtV.Text = ""
            Formulario.BtnAceptar.PerformClick()
            Assert.True(Formulario.Visible)
            Assert.Equal({"El número de casillas en horizontal no puede ser mayor que 63" & vbNewLine &
                          "El número de casillas en vertical no puede ser mayor que 36",
                          "Debe indicar el número de casillas en horizontal" & vbNewLine &
                          "Debe indicar el número de casillas en vertical"}, Respuesta.Mensajes)
        End Using

        ' 63 is exactly the horizontal maximum, so it is accepted and Aceptar disposes the form.
        Formulario.TxtH.Text = "63"
        Formulario.TxtV.Text = "20"
        Formulario.BtnAceptar.PerformClick()
        Assert.True(Formulario.IsDisposed)
        ' Hor holds the cell size. It is 20 here, and with size 10 the horizontal maximum doubles
        ' from 63 to 126, as the next test checks.
        Assert.Equal({63, 20, 20}, {Configuracion.CfgTerr.CasH, Configuracion.CfgTerr.CasV, Configuracion.CfgTerr.Hor})
        ' OpBordes stays CERRADO because OpTab2 was never checked.
        Assert.Equal(CERRADO, Configuracion.CfgTerr.OpBordes)
    End Sub

    ''' <summary>Detrás de la comprobación de la edición gratuita: el tamaño de casilla y los bordes
    ''' toroidales que la versión registrada deja elegir.</summary>
    <Fact>
    Public Sub ElTamañoDeCasillaYElTerrenoToroidalSeGuardan()
        ' Text is assigned directly to the disabled combo, which reaches the code behind the
        ' edition check.
        Formulario.CmbTam.Text = "10"
        Assert.Equal("Máx. 126", Formulario.EtMaxHor.Text)
        Formulario.OpTab2.Checked = True
        Formulario.TxtH.Text = "100"
        Formulario.BtnAceptar.PerformClick()

        ' The chosen size is stored in both Hor and Ver.
        Assert.Equal({100, 10, 10}, {Configuracion.CfgTerr.CasH, Configuracion.CfgTerr.Hor, Configuracion.CfgTerr.Ver})
        Assert.Equal(TOROIDAL, Configuracion.CfgTerr.OpBordes)
        ' The drawing window grows with the cells: 100 columns × 10 + 24 gives 1024 wide, and the
        ' default 30 rows × 10 + 48 gives 348 high.
        Using Dibujo As New FrmSimulacion
            Dibujo.Show()
            Assert.Equal({100 * 10 + 24, 30 * 10 + 48}, {Dibujo.Width, Dibujo.Height})
        End Using
    End Sub

    <Fact>
    Public Sub NuevaEspecieRechazaNombreVacioRepetidoYColorRepetido()
        ' The first click only prepares a new entry and leaves the button reading Agregar. Each
        ' later click tries to add.
        Formulario.BtnAgregar.PerformClick()
        Assert.Equal("Agregar", Formulario.BtnAgregar.Text)
        ' The three OKs answer an empty name, the existing name Anual, and Rojo, which a default
        ' type already uses.
        Using Respuesta As New Contestador("OK", "OK", "OK")
            Formulario.BtnAgregar.PerformClick()
            Formulario.TxtNomEsp.Text = "Anual"
            Formulario.BtnAgregar.PerformClick()
            Formulario.TxtNomEsp.Text = "Trienal"
            Formulario.CmbColor.Text = "Rojo"
            Formulario.BtnAgregar.PerformClick()
            Assert.Equal({"El nombre de la especie no puede quedar vacío",
                          "Dos especies distintas de planta no pueden tener el mismo nombre",
                          "Dos especies distintas de planta no deben representarse con el mismo color"}, Respuesta.Mensajes)
        End Using
        ' None of the rejected attempts added a type.
        Assert.Equal(2, Variables.Tipos.Length)

        ' Azul is not in use, so the add succeeds. The new type keeps NSem 1 because CmbNSem was
        ' never set.
        Formulario.CmbColor.Text = "Azul"
        Formulario.CmbAñosV.Text = "3"
        Formulario.BtnAgregar.PerformClick()
        Assert.Equal({"Anual", "Bianual", "Trienal"}, Formulario.LstTipos.Items.Cast(Of String))
        Assert.Equal({3, 1}, {Variables.Tipos(2).Vida, Variables.Tipos(2).NSem})
        ' Colours are compared by ToArgb because Color equality also compares how the colour was
        ' named.
        Assert.Equal(Color.Blue.ToArgb(), Variables.Tipos(2).Color.ToArgb())
    End Sub

    <Fact>
    Public Sub ModificarYEliminarActuanSobreLaEspecieElegida()
        ' Selecting Bianual copies Tipos(1) into the edit fields.
        Formulario.LstTipos.SelectedIndex = 1
        Assert.Equal({"Bianual", "2", "2", "Rojo"}, {Formulario.TxtNomEsp.Text, Formulario.CmbAñosV.Text, Formulario.CmbNSem.Text, Formulario.CmbColor.Text})
        Formulario.CmbAñosV.Text = "5"
        ' The answers are, in order: three validation OKs, Yes to the modify prompt, OK to its
        ' result, No to the first delete prompt, Yes to the second, and OK to its result.
        Using Respuesta As New Contestador("OK", "OK", "OK", "Yes", "OK", "No", "Yes", "OK")
            Formulario.TxtNomEsp.Text = ""
            Formulario.BtnModificar.PerformClick()
            Formulario.TxtNomEsp.Text = "Anual"
            Formulario.BtnModificar.PerformClick()
            Formulario.TxtNomEsp.Text = "Perenne"
            Formulario.CmbColor.Text = "Negro"
            Formulario.BtnModificar.PerformClick()
            ' Rojo is Bianual's own colour, so it is not rejected. The prompt still names the type
            ' by its old name.
            Formulario.CmbColor.Text = "Rojo"
            Formulario.BtnModificar.PerformClick()
            Assert.Equal("Perenne", Variables.Tipos(1).Nombre)
            Assert.Equal(5, Variables.Tipos(1).Vida)

            Formulario.LstTipos.SelectedIndex = 0
            ' The first delete is answered No, so the length stays 2. Only the second, answered
            ' Yes, removes Anual.
            Formulario.BtnEliminar.PerformClick()
            Assert.Equal(2, Variables.Tipos.Length)
            Formulario.BtnEliminar.PerformClick()
            Assert.Equal({"El nombre de la especie no puede quedar vacío",
                          "Dos especies distintas de planta no pueden tener el mismo nombre",
                          "Dos especies distintas de planta no deben representarse con el mismo color",
                          "¿Desea modificar los datos de la especie Bianual?", "Modificación efectuada",
                          "¿Desea eliminar la especie Anual?", "¿Desea eliminar la especie Anual?", "Especie eliminada"}, Respuesta.Mensajes)
        End Using
        Assert.Equal({"Perenne"}, Variables.Tipos.Select(Function(T) T.Nombre))
        Assert.Equal({"Perenne"}, Formulario.LstTipos.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub NoSeAdmitenMasDeOchoEspecies()
        ' ReDim Preserve pads Tipos with blank entries up to eight, so the next Agregar hits the
        ' limit.
        ReDim Preserve Variables.Tipos(7)
        Using Respuesta As New Contestador("OK")
            Formulario.BtnAgregar.PerformClick()
            Assert.Equal("Sólo pueden definirse hasta 8 especies de plantas.", Respuesta.Mensajes.Single())
        End Using
        ' Reaching the limit also disables the add button.
        Assert.False(Formulario.BtnAgregar.Enabled)
        Assert.Equal(8, Variables.Tipos.Length)
    End Sub
End Class
