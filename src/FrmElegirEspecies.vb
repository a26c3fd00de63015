''' <summary>
''' The form lets the user pick species from a list, either to load them from the file at RutaCoG
''' into the shared Tipos array (TipOpFEE is "Carg") or to save species from Tipos to that file. On
''' load, DPAux is filled with the working set and its names are listed, so list item i always
''' stands for DPAux(i); the selection, display and button handlers all rely on that match. Loading
''' appends the picked entries to the end of Tipos. Saving gathers the picked entries and hands them
''' to GuardarEspecies, which writes the file and reports the result in a message box.
''' </summary>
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
            ' Arrays are references, so when saving DPAux is the very array held in Tipos, and the
            ' list shows the species currently in memory.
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
        ' An empty array has UBound -1, so the loop does not run and the list stays empty.
        For i = 0 To UBound(DP)
            Me.LstTipos.Items.Add(DP(i).Nombre)
        Next
    End Sub

    ''' <summary>
    ''' Shows the data of the selected species, the first one when several are selected.
    ''' </summary>
    Private Sub LstTipos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTipos.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is selected, for example after the items are cleared;
        ' the guard keeps DPAux from being indexed with -1.
        If Me.LstTipos.SelectedIndex <> -1 Then VolcarTipo(DPAux(Me.LstTipos.SelectedIndex))
    End Sub

    Private Sub VolcarTipo(ByVal Tip As Estructuras.Especie)
        Me.TxtNomEsp.Text = Tip.Nombre
        MostrarDato(Me.CmbAñosV, Tip.Vida)
        MostrarDato(Me.CmbNSem, Tip.NSem)
        MostrarDato(Me.CmbColor, DatosDefecto.TraducirNomColorSis(Tip.Color.Name))
    End Sub

    ''' <summary>
    ''' The lists are DropDownList, so each one gets the value it shows as its only item.
    ''' </summary>
    Private Sub MostrarDato(ByVal Cmb As ComboBox, ByVal Dato As String)
        Cmb.Items.Clear()
        Cmb.Items.Add(Dato)
        Cmb.SelectedIndex = 0
    End Sub

    Private Sub BtnUnas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnas.Click
        Dim B As Integer
        Dim i As Integer
        ' Elegidas starts empty with UBound -1, so the first ReDim creates index 0; picking items
        ' 1 and 3 gives an array of two entries.
        Dim Elegidas() As Estructuras.Especie = {}
        For i = 0 To Me.LstTipos.Items.Count - 1
            If Me.LstTipos.GetSelected(i) = True Then
                If TipOpFEE = "Carg" Then
                    ' Each pick grows Tipos by one and puts the species at the new last index; if
                    ' Tipos holds 3 entries (UBound 2), the first pick lands at index 3.
                    B = UBound(Tipos)
                    ReDim Preserve Tipos(B + 1)
                    Tipos(B + 1) = DPAux(i)
                Else
                    B = UBound(Elegidas)
                    ReDim Preserve Elegidas(B + 1)
                    Elegidas(B + 1) = DPAux(i)
                End If
            End If
        Next
        ' Nothing is written until every selected item has been collected; in load mode Tipos has
        ' already been extended inside the loop.
        If TipOpFEE = "Guar" Then GuardarEspecies(Elegidas)
    End Sub

    Private Sub BtnTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTodas.Click
        Dim B As Integer
        Dim i As Integer
        If TipOpFEE = "Carg" Then
            For i = 0 To UBound(DPAux)
                B = UBound(Tipos)
                ReDim Preserve Tipos(B + 1)
                Tipos(B + 1) = DPAux(i)
            Next
        Else
            GuardarEspecies(DPAux)
        End If
    End Sub

    ''' <summary>
    ''' Writes the species to RutaCoG, replacing the file the save dialog chose, and tells the
    ''' outcome as the main window does for a simulation.
    ''' </summary>
    Private Sub GuardarEspecies(ByVal Esp() As Estructuras.Especie)
        Dim Msg As String
        Dim Estilo As Integer

        ' The old file is removed first, so the write starts with no file at that path.
        If IO.File.Exists(RutaCoG) Then IO.File.Delete(RutaCoG)
        If FuncionesFicheros.GrabarEspecies(RutaCoG, Esp) Then
            Msg = "Operación finalizada"
            Estilo = MsgBoxStyle.Information
        Else
            Msg = "Error al guardar el archivo: " + RutaCoG
            Estilo = MsgBoxStyle.Critical
        End If
        MsgBox(Msg, Estilo, "Grabación de especies")
    End Sub

End Class
