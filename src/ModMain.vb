''' <summary>
''' Serves as the entry point. It loads the default configuration first. If Idiomas.ini is missing
''' beside the executable, it creates the file and shows the language dialog. It then shows the
''' loading form and the MDI form modally, one after the other.
''' </summary>
Module ModMain
    <STAThread()> _
    Public Sub main()
        Dim frmCarga As New FrmCargando
        Dim Mdi As New FrmMDI
        Dim frmGenIdi As New FrmElegirIdiomas
        ConfiguracionGeneral.ConfigPorDefecto()

        If Dir(Application.StartupPath & "\Idiomas.ini") = "" Then
            GenerarINIIdiomas()
            frmGenIdi.Text = "Configuración inicial del idioma"
            frmGenIdi.ShowDialog()
        End If

        frmCarga.ShowDialog()
        Mdi.ShowDialog()
    End Sub
End Module
