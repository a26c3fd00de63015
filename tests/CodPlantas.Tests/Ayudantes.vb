''' <summary>
''' Contesta, desde el bucle modal del propio hilo, las ventanas modales que abre el programa: en
''' cada cuadro de mensaje pulsa el botón que toca ("OK", "Yes", "No") y guarda su texto; a cada
''' otro formulario nuevo le aplica la siguiente acción de Luego.
''' </summary>
Friend Class Contestador
    Implements IDisposable

    Private WithEvents Reloj As New Timer With {.Interval = 50}
    Private ReadOnly Respuestas As Queue(Of String)
    Private ReadOnly Dialogos As New Queue(Of Action(Of Form))
    Private ReadOnly Vistos As New HashSet(Of Form)
    Public ReadOnly Mensajes As New List(Of String)

    Public Sub New(ParamArray Botones() As String)
        Respuestas = New Queue(Of String)(Botones)
        Vistos.UnionWith(Application.OpenForms.Cast(Of Form))
        Reloj.Start()
    End Sub

    Public Function Luego(ByVal Accion As Action(Of Form)) As Contestador
        Dialogos.Enqueue(Accion)
        Return Me
    End Function

    Private Sub Reloj_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Reloj.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If F.Visible AndAlso Vistos.Add(F) Then
                If F.GetType().Name = "MessageBoxForm" Then
                    Mensajes.Add(CStr(F.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(F)))
                    Dim Boton As String = If(Respuestas.Count > 0, Respuestas.Dequeue(), "OK")
                    F.Controls.OfType(Of Button)().First(Function(B) B.Text = Boton).PerformClick()
                ElseIf Dialogos.Count > 0 Then
                    ' Fuera del Tick, porque la acción puede abrir a su vez cuadros de mensaje.
                    Dim Accion As Action(Of Form) = Dialogos.Dequeue()
                    F.BeginInvoke(Sub() Accion(F))
                End If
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

    ''' <summary>La ventana principal, abierta y con el aviso de la edición gratuita contestado.</summary>
    Public Function AbrirPrincipal() As FrmMDI
        Using Respuesta As New Contestador("OK")
            AbrirPrincipal = New FrmMDI
            AbrirPrincipal.Show()
        End Using
    End Function

    ''' <summary>Un clic del ratón sobre el control, en el punto dado, como lo recibe el programa.</summary>
    Public Sub Pulsar(ByVal Control As Control, ByVal X As Integer, ByVal Y As Integer, Optional ByVal Boton As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Control, {New MouseEventArgs(Boton, 1, X, Y, 0)})
    End Sub

    ''' <summary>Escribe en la caja tecla a tecla: cada tecla llega a KeyPress y después al texto.</summary>
    Public Sub Teclear(ByVal Caja As TextBox, ByVal Teclas As String)
        For Each Tecla As Char In Teclas
            Dim Evento As New KeyPressEventArgs(Tecla)
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Caja, {Evento})
            If Tecla = ChrW(Keys.Back) Then Caja.Text = Caja.Text.Substring(0, Caja.Text.Length - 1) Else Caja.Text &= Tecla
        Next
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
