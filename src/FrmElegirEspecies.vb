Public Class FrmElegirEspecies

    Dim DPAux As Estructuras.Especie()

    Private Sub FrmElegirEspecies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If TipOpFEE = "Carg" Then
            Me.Text = "Cargar especies"
            Me.BtnUnas.Text = "Cargar seleccionadas"
            Me.BtnTodas.Text = "Cargar todas"
            DPAux = FuncionesFicheros.LeerEspecies(RutaCoG)
        Else
            Me.Text = "Guardar especies"
            Me.BtnUnas.Text = "Guardar seleccionadas"
            Me.BtnTodas.Text = "Guardar todas"
            DPAux = Tipos
        End If
        MostrarTiposPl(DPAux)
    End Sub

    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    Private Sub MostrarTiposPl(ByVal DP As Estructuras.Especie())
        Dim i As Integer
        Me.LstTipos.Items.Clear()
        ' DP must not be Nothing, since UBound then fails.
        For i = 0 To UBound(DP)
            Me.LstTipos.Items.Add(DP(i).Nombre)
        Next
    End Sub

    Private Sub BtnUnas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnas.Click
        Dim B As Integer
        Dim i As Integer
        For i = 0 To Me.LstTipos.Items.Count - 1
            If Me.LstTipos.GetSelected(i) = True Then
                If TipOpFEE = "Carg" Then
                    B = UBound(Tipos)
                    ' Grows Tipos by one per selected species; with UBound 4 it becomes UBound 5
                    ' and the copy lands at index 5.
                    ReDim Preserve Tipos(B + 1)
                    ' List position i matches DPAux(i) because MostrarTiposPl fills the cleared
                    ' list in array order.
                    Tipos(B + 1) = DPAux(i)
                End If
            End If
        Next
    End Sub

End Class
