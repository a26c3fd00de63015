''' <summary>
''' Splash form that shows the executable's assembly version and closes on its timer's second tick.
''' </summary>
Public Class FrmCargandoIdiomas
    Private Descargar As Boolean

    Private Sub FrmCargandoIdiomas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        EtVersion.Text = "Versión: " + System.Reflection.AssemblyName.GetAssemblyName(System.Windows.Forms.Application.ExecutablePath). _
            Version.ToString()
        Descargar = False
        Tempora.Interval = 2000
        Tempora.Enabled = True
    End Sub

    Private Sub Tempora_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempora.Tick
        ' Closing waits for a second two-second tick, so the form stays roughly four seconds after
        ' Load.
        If Descargar Then Me.Close() Else Descargar = True
    End Sub
End Class
