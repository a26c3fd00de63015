Public Class FrmGenNumAl

#Region "Constantes privadas"
    Const INTERNO As String = "Interno (.NET Framework 1.1)"

#End Region

#Region "Eventos de formulario"
    ' Al cargar el formulario carga los generadores en el ComboBox
    Private Sub FrmGenNumAl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With CmbNomGen
            .Items.Clear()
            .Items.Add(INTERNO)
            ' ProbarGNA compares the selected text with INTERNO, so the item and the constant must
            ' stay equal.
            .Text = INTERNO
        End With
    End Sub

    '''<summary>Cierra el formulario</summary>
    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    '''<summary>Comprueba el número de tiradas introducido y ejecuta ProbarGNA</summary>
    Private Sub BtnEjecutar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEjecutar.Click
        Dim Titulo As String = "Error"
        Dim Texto As String = "Debe introducir un número entero"
        Dim Botones As Integer = MsgBoxStyle.Critical

        Dim Resp As Integer
        Dim NTir As Integer

        If IsNumeric(TxtNumTir.Text) = False Then
            Resp = MsgBox(Texto, Botones, Titulo)
        Else
            Try
                ' IsNumeric accepts decimals, and CInt rounds them: "3.7" gives 4. Values beyond
                ' Integer range throw and show the same message.
                NTir = CInt(TxtNumTir.Text)
                ' Any exception from the test itself is also reported as a non-integer entry.
                Call ProbarGNA(NTir)
            Catch ex As Exception
                Resp = MsgBox(Texto, Botones, Titulo)
            End Try
        End If
    End Sub

#End Region

#Region "Procedimientos privados"
    ''' <Summary>
    ''' Realiza la prueba del generador de números aleatorios utilizado.
    ''' </Summary>
    ''' <param name="NTir">Recibe el número de tiradas que hay que realizar</param>
    Private Sub ProbarGNA(ByVal NTir As Integer)
        Dim i As Integer
        Dim j As Integer
        Dim gen As String
        ' Indices run 0 to 10, so a draw of 10 fits; index 0 is not shown.
        Dim cont(10) As Integer

        For i = 1 To NTir
            gen = CmbNomGen.Text
            If gen = INTERNO Then
                ' A result outside 0 to 10 throws, and the caller reports it as bad input.
                j = FuncionesGenerales.NumAleat(1, 10)
            End If
            'se incrementa en 1 la repetición del número aleatorio obtenido
            cont(j) = cont(j) + 1
        Next

        'Se copian las veces en las etiquetas
        Vez1.Text = cont(1)
        Vez2.Text = cont(2)
        Vez3.Text = cont(3)
        Vez4.Text = cont(4)
        Vez5.Text = cont(5)
        Vez6.Text = cont(6)
        Vez7.Text = cont(7)
        Vez8.Text = cont(8)
        Vez9.Text = cont(9)
        Vez10.Text = cont(10)

        'y el porcentaje
        Por1.Text = FuncionesGenerales.Redondea4D((cont(1) / NTir) * 100) & "%"
        Por2.Text = FuncionesGenerales.Redondea4D((cont(2) / NTir) * 100) & "%"
        Por3.Text = FuncionesGenerales.Redondea4D((cont(3) / NTir) * 100) & "%"
        Por4.Text = FuncionesGenerales.Redondea4D((cont(4) / NTir) * 100) & "%"
        Por5.Text = FuncionesGenerales.Redondea4D((cont(5) / NTir) * 100) & "%"
        Por6.Text = FuncionesGenerales.Redondea4D((cont(6) / NTir) * 100) & "%"
        Por7.Text = FuncionesGenerales.Redondea4D((cont(7) / NTir) * 100) & "%"
        Por8.Text = FuncionesGenerales.Redondea4D((cont(8) / NTir) * 100) & "%"
        Por9.Text = FuncionesGenerales.Redondea4D((cont(9) / NTir) * 100) & "%"
        Por10.Text = FuncionesGenerales.Redondea4D((cont(10) / NTir) * 100) & "%"
    End Sub

#End Region

End Class
