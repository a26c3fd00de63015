<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Trabajos de arranque: idiomas, pantalla de carga, ventana principal y salida.</summary>
Public Class Arranque
    Implements IDisposable

    ''' <summary>
    ''' RutaIni is built from the startup folder with a backslash separator, the same way the
    ''' program builds it. It is deleted around each test, so every test starts with no language
    ''' INI.
    ''' </summary>
    Private ReadOnly RutaIni As String = Application.StartupPath & "\" & ConfiguraIdiomas.RUTAINILENG
    ''' <summary>
    ''' The UI culture is captured at construction so that Dispose can restore it after a test
    ''' switches the language.
    ''' </summary>
    Private ReadOnly CulturaPrevia As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentUICulture

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so shared variables are reset and the INI is
    ''' removed before every test.
    ''' </summary>
    Public Sub New()
        Estado.Reiniciar()
        IO.File.Delete(RutaIni)
    End Sub

    ''' <summary>
    ''' Every open form is disposed so that dialogs from one test are not found by
    ''' Application.OpenForms queries in the next. The ToList copy is needed because disposing a
    ''' form changes OpenForms while it is being walked.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        IO.File.Delete(RutaIni)
        Threading.Thread.CurrentThread.CurrentUICulture = CulturaPrevia
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub ElINIDeIdiomasSeEscribeYSeLeeDeNuevo()
        ' With no INI on disk, LeerINIIdiomas returns Nothing rather than an empty array.
        Assert.Null(ConfiguraIdiomas.LeerINIIdiomas())

        ' Generating the file and reading it back must give the three languages in this order,
        ' with only the first marked as current and complete.
        Assert.True(ConfiguraIdiomas.GenerarINIIdiomas())
        Dim Idiomas() As ConfiguraIdiomas.Idiomas = ConfiguraIdiomas.LeerINIIdiomas()

        Assert.Equal({"Español", "Inglés", "Esperanto"}, Idiomas.Select(Function(I) I.Nombre))
        Assert.Equal({True, False, False}, Idiomas.Select(Function(I) I.Actual))
        Assert.Equal({True, False, False}, Idiomas.Select(Function(I) I.Completo))
        Assert.Equal({"es", "en", "af"}, Idiomas.Select(Function(I) I.RefCult))
    End Sub

    <Fact>
    Public Sub ElegirUnIdiomaAbreElDialogoEnEseIdioma()
        ConfiguraIdiomas.GenerarINIIdiomas()
        Dim Dialogo As New FrmElegirIdiomas
        Dialogo.Show()
        Assert.Equal({"Español", "Inglés", "Esperanto"}, Dialogo.CmbIdiomas.Items.Cast(Of String))
        Assert.Equal("Continuar", Dialogo.BtnContinuar.Text)

        ' Changing the selection alone is enough. No button is pressed, yet the culture changes,
        ' the setting is saved and a second dialog opens with English texts.
        Dialogo.CmbIdiomas.SelectedIndex = 1

        Assert.Equal("en", Threading.Thread.CurrentThread.CurrentUICulture.Name)
        Assert.Equal("Inglés", CfgProg.CfgGeneral.Idioma)
        ' Single with the predicate fails if the selection opened no new dialog or more than one.
        Dim Nuevo As FrmElegirIdiomas = Application.OpenForms.OfType(Of FrmElegirIdiomas)().Single(Function(F) F IsNot Dialogo)
        Assert.Equal("Continue", Nuevo.BtnContinuar.Text)
        Assert.Equal("Language", Nuevo.Text)

        ' Each dialog is closed through its own Continuar button, and both must end up disposed.
        Nuevo.BtnContinuar.PerformClick()
        Dialogo.BtnContinuar.PerformClick()
        Assert.True(Nuevo.IsDisposed AndAlso Dialogo.IsDisposed)
    End Sub

    <Fact>
    Public Sub LaPantallaDeCargaSeCierraSolaTrasDosTicks()
        Dim Carga As New FrmCargando
        Assert.NotNull(Carga.LogoGalvilix.Image)
        ' The stopwatch times how long ShowDialog stays modal. The 3500 to 10000 ms range allows
        ' for the two timer ticks plus scheduling slack.
        Dim Reloj As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()

        Carga.ShowDialog()

        Assert.InRange(Reloj.ElapsedMilliseconds, 3500, 10000)
        Assert.StartsWith("Versión: ", Carga.EtVersion.Text)
    End Sub

    <Fact>
    Public Sub LaVentanaPrincipalAvisaYCargaLosDatosPorDefecto()
        ' Colours and types are cleared so the assertions after the Using show that opening the
        ' main window reloads the defaults: eight colours and the two types.
        Variables.Colores = Nothing
        Variables.Tipos = Nothing

        ' The single OK answers the notice that Show raises, and its text is recorded in Mensajes.
        Using Respuesta As New Contestador("OK")
            Dim Principal As New FrmMDI
            Principal.Show()
            Assert.Contains("versión gratuita", Respuesta.Mensajes.Single())
            Assert.False(Principal.MnuArch1.Enabled Or Principal.MnuArch2.Enabled Or Principal.MnuArch3.Enabled Or Principal.MnuArch4.Enabled)
            Assert.False(Principal.MnuEje2.Enabled)
            Assert.True(Principal.MnuArch5.Enabled And Principal.MnuAyu3.Visible)
            Assert.False(Principal.BarraEstado.Visible)
        End Using

        Assert.Equal(8, Variables.Colores.Length)
        Assert.Equal({"Anual", "Bianual"}, Variables.Tipos.Select(Function(T) T.Nombre))
    End Sub

    ''' <summary>El programa real, arrancado como lo arranca su usuario por primera vez: el diálogo de
    ''' idioma sale una sola vez, después la pantalla de carga y la ventana principal, cuyo aviso se
    ''' contesta antes de elegir Archivo > Salir con el ratón.</summary>
    <Fact>
    Public Sub ElPrimerArranqueLlegaALaVentanaPrincipalYArchivoSalirTermina()
        ' Deleting the INI in the build folder makes the real executable, run under mono there,
        ' show the first-run language dialog.
        Dim Carpeta As String = AppDomain.CurrentDomain.BaseDirectory
        IO.File.Delete(IO.Path.Combine(Carpeta, ConfiguraIdiomas.RUTAINILENG))
        Dim Programa As Process = Process.Start(New ProcessStartInfo("mono", "CodPlantas.exe") With {.WorkingDirectory = Carpeta, .UseShellExecute = False})
        Try
            ' Each step waits through xdotool's --sync search for a visible window whose title
            ' matches, then clicks at an offset inside it. The order follows what the program
            ' shows: language dialog, notice, main window menu, popup menu.
            Raton("search --sync --onlyvisible --name ^Continuar$ mousemove --window %1 5 5 click 1")
            Raton("search --sync --onlyvisible --name ^OK$ mousemove --window %1 5 5 click 1")
            ' The INI must exist once the language dialog has been accepted with Continuar.
            Assert.True(IO.File.Exists(IO.Path.Combine(Carpeta, ConfiguraIdiomas.RUTAINILENG)))
            ' The two clicks at fixed offsets inside the main window and then inside the popup
            ' choose Archivo > Salir, as the summary describes.
            Raton("search --sync --onlyvisible --name ""poblaciones de plantas$"" mousemove --window %1 26 10 click 1")
            Raton("search --sync --onlyvisible --name ""Menu PopUp"" mousemove --window %1 30 102 click 1")
            ' Exiting within 10 s with code 0 shows the menu choice ended the process normally.
            Assert.True(Programa.WaitForExit(10000))
            Assert.Equal(0, Programa.ExitCode)
        Finally
            ' Killing the process in Finally keeps a failed step from leaving the program running.
            If Not Programa.HasExited Then Programa.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Raton runs one xdotool command line and waits up to 30 s. It kills xdotool if a --sync
    ''' search never matches and fails with the commands as the message. The 500 ms pause lets the
    ''' clicked window react before the next search.
    ''' </summary>
    Private Shared Sub Raton(ByVal Ordenes As String)
        Dim Xdotool As Process = Process.Start(New ProcessStartInfo("xdotool", Ordenes) With {.UseShellExecute = False})
        Dim Acabo As Boolean = Xdotool.WaitForExit(30000)
        If Not Acabo Then Xdotool.Kill()
        Assert.True(Acabo, Ordenes)
        Threading.Thread.Sleep(500)
    End Sub
End Class
