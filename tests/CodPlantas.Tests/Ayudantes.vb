Imports System.Reflection

''' <summary>
''' Contesta, desde el bucle modal del propio hilo, los cuadros de mensaje que abre el programa:
''' pulsa en cada uno el botón que toca ("OK", "Yes", "No") y guarda su texto.
''' </summary>
Friend Class Contestador
    Implements IDisposable

    Private WithEvents Reloj As New Timer With {.Interval = 50}
    Private ReadOnly Respuestas As Queue(Of String)
    Private ReadOnly Vistos As New HashSet(Of Form)
    Public ReadOnly Mensajes As New List(Of String)

    Public Sub New(ParamArray Botones() As String)
        Respuestas = New Queue(Of String)(Botones)
        Reloj.Start()
    End Sub

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If F.GetType().Name = "MessageBoxForm" AndAlso Vistos.Add(F) Then
                Mensajes.Add(CStr(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)))
                Dim Boton As String = If(Respuestas.Count > 0, Respuestas.Dequeue(), "OK")
                F.Controls.OfType(Of Button)().First(Function(B) B.Text = Boton).PerformClick()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Reloj.Dispose()
    End Sub
End Class

Friend Module Estado
    ''' <summary>Deja los datos compartidos como los deja el arranque del programa.</summary>
    Public Sub Reiniciar()
        ConfiguracionGeneral.ConfigPorDefecto()
        DatosDefecto.ColoresSistema()
        DatosDefecto.TiposDefecto()
        Variables.Plantas = Nothing
        Variables.Semillas = Nothing
        Variables.PPColocar = New Variables.TiposyNumPorColocar() {}
        Variables.RutaLog = ""
        Variables.EnEjecucion = False
        Variables.Frm = Nothing
    End Sub

    ''' <summary>Deja que el formulario atienda sus mensajes pendientes.</summary>
    Public Sub Atender(Optional ByVal Milisegundos As Integer = 100)
        Dim Fin As Date = Now.AddMilliseconds(Milisegundos)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Now < Fin
    End Sub
End Module
