''' <summary>Ayuda > Ayuda e Índice: el fichero de ayuda que abre MnuAyuda, junto al ejecutable.</summary>
Public Class Ayuda

    <Fact>
    Public Sub LaAyudaSeBuscaDondeLaDejaLaCompilacion()
        Estado.Reiniciar()
        Dim Ruta As String
        Using Principal As FrmMDI = Estado.AbrirPrincipal()
            Principal.MnuAyu2.PerformClick()
            Ruta = Principal.Ayuda.HelpNamespace
        End Using
        Assert.Equal(Application.StartupPath & "\AyuPlantas.chm", Ruta)

        Dim Chm() As Byte = IO.File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, IO.Path.GetFileName(Ruta.Replace("\", "/"))))
        Assert.Equal("ITSF", Text.Encoding.ASCII.GetString(Chm, 0, 4))
    End Sub
End Class
