''' <summary>
''' A settings form for the simulation: the board size and cell size, closed or toroidal edges, the
''' list of plant species, and the mutation options. On load it copies values from
''' Estructuras.Configuracion.CfgTerr and Variables.CfgProg into the controls. Species are added,
''' changed and deleted directly in the shared Variables.Tipos array as each button is pressed.
''' BtnAgregar works as a two-state button: its text "Nuevo" or "Agregar" records whether the editor
''' fields hold a new species. Board settings reach CfgTerr only through BtnAceptar, after
''' validation. BtnCerrar closes the form without writing them.
''' </summary>
Public Class FrmConfigSimula

    Private Sub FrmConfigSimula_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j As Integer

        ' Setting Checked raises Options_CheckedChanged only when the value changes. This first
        ' assignment is what fills EtTipo when the saved type later picks the same option.
        Me.OptNacimientos.Checked = True

        ' Both counts at zero are treated as unset, and the defaults are shown. If only one of
        ' them is zero, that zero is shown as it is.
        If Estructuras.Configuracion.CfgTerr.CasH = 0 And Estructuras.Configuracion.CfgTerr.CasV = 0 Then
            Me.TxtH.Text = CASHDEF
            Me.TxtV.Text = CASVDEF
        Else
            Me.TxtH.Text = Estructuras.Configuracion.CfgTerr.CasH
            Me.TxtV.Text = Estructuras.Configuracion.CfgTerr.CasV
        End If

        ' An empty OpBordes matches the first, empty branch, so both edge options keep their
        ' designer state.
        Select Case Estructuras.Configuracion.CfgTerr.OpBordes
            Case Is = ""
            Case Is = CERRADO
                Me.OpTab1.Checked = True
            Case Is = TOROIDAL
                Me.OpTab2.Checked = True
        End Select

        ' In the free version, closed edges are forced. The mutations box is checked and locked.
        ' The later assignment from CfgMutac.Activadas still sets Checked, but the box stays
        ' disabled.
        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            Me.OpTab1.Checked = True
            Me.OpTab2.Enabled = False
            Me.ChkMutaciones.Checked = True
            Me.ChkMutaciones.Enabled = False
            Me.ChkMutaciones.Text = "Simulación con mutaciones (Desactivada por no estar acabada)."
        End If

        With Me.CmbTam
            .Items.Clear()
            .Items.Add("5")
            .Items.Add("10")
            .Items.Add("15")
            .Items.Add("20")
            .Items.Add("30")
            .DropDownStyle = ComboBoxStyle.DropDownList
            ' Setting Text selects the matching item, which raises CmbTam_SelectedIndexChanged.
            ' Because the style is DropDownList, only the listed sizes 5 to 30 can be chosen.
            .Text = Estructuras.Configuracion.CfgTerr.Hor
        End With

        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            Me.CmbTam.Enabled = False
        End If

        ' The labels use the stored Hor and Ver, while CmbTam_SelectedIndexChanged uses the combo
        ' text. CInt rounds halves to even, so a quotient of 7.5 shows as 8 and 6.5 shows as 6.
        Me.EtMaxHor.Text = "Máx. " & CInt(TMAXH / Estructuras.Configuracion.CfgTerr.Hor)
        Me.EtMaxVer.Text = "Máx. " & CInt(TMAXV / Estructuras.Configuracion.CfgTerr.Ver)

        ' The lifespan and seed lists are filled in order from their MIN to MAX constants, and the
        ' lowest value is the default.
        With Me.CmbAñosV
            .Items.Clear()
            For i = MINAÑOS To MAXAÑOS
                .Items.Add(CStr(i))
            Next i
            .Text = MINAÑOS
        End With

        With Me.CmbNSem
            .Items.Clear()
            For i = MINSEM To MAXSEM
                .Items.Add(CStr(i))
            Next i
            .Text = MINSEM
        End With

        ' Colour names are shown through TraducirNomColorSis. BtnAgregar and BtnModificar turn
        ' them back with DesTraducirNomColorSis before calling Color.FromName. The default is
        ' entry 0, so Variables.Colores needs at least one element.
        With Me.CmbColor
            .Items.Clear()
            For j = 0 To UBound(Variables.Colores)
                .Items.Add(DatosDefecto.TraducirNomColorSis(Variables.Colores(j).Name))
            Next j
            .Text = DatosDefecto.TraducirNomColorSis(Variables.Colores(0).Name)
        End With

        ' The editor fields stay locked until the user presses "Nuevo" or selects a species.
        LlenarListaTipos()

        Me.BtnAgregar.Text = "Nuevo"
        Me.BtnModificar.Enabled = False
        Me.BtnEliminar.Enabled = False
        Me.TxtNomEsp.Enabled = False
        Me.CmbAñosV.Enabled = False
        Me.CmbNSem.Enabled = False
        Me.CmbColor.Enabled = False

        ' Changing Checked raises ChkMutaciones_CheckedChanged, which enables or disables all the
        ' mutation inputs together. It runs only if the value differs from the current one.
        Me.ChkMutaciones.Checked = (Variables.CfgProg.CfgMutac.Activadas)

        If Variables.CfgProg.CfgMutac.TipoMut = MUTAC_NUMERO Then
            Me.OptNacimientos.Checked = True
        Else
            Me.OptPorcentaje.Checked = True
        End If

        Me.TxtNumMut.Text = Variables.CfgProg.CfgMutac.NumMut
        Me.PLetales.Text = Variables.CfgProg.CfgMutac.Pletales
        Me.PSemMas.Text = Variables.CfgProg.CfgMutac.NSemMas
        Me.PSemMenos.Text = Variables.CfgProg.CfgMutac.NSemMenos
        Me.PEdadMas.Text = Variables.CfgProg.CfgMutac.EdadMas
        Me.PEdadMenos.Text = Variables.CfgProg.CfgMutac.EdadMenos

        ' IniciaPaginas runs once here and again on each click of the tab control, keeping
        ' PaginaSel current.
        Call IniciaPaginas()
    End Sub

    Private Sub Organizador_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Organizador.Click
        Call IniciaPaginas()
    End Sub

    ''' <summary>
    ''' Set only by IniciaPaginas.
    ''' </summary>
    Private PaginaSel As TabPage
    ''' <summary>
    ''' Returns the first tab page whose Visible is True. Before the form is shown no page is
    ''' visible yet, and the selected page, the one that will be shown, is returned.
    ''' </summary>
    Private Function DeterminarTabPageAct() As TabPage
        Dim j As Integer

        For j = 0 To Me.Organizador.TabPages.Count - 1
            If Me.Organizador.TabPages(j).Visible = True Then
                Return (Me.Organizador.TabPages(j))
            End If
        Next j
        Return Me.Organizador.SelectedTab
    End Function

    ''' <summary>
    ''' TabPage.ToString includes the page text, so pages are told apart by their Text. Every branch
    ''' is empty, so the only effect is storing PaginaSel.
    ''' </summary>
    Private Sub IniciaPaginas()
        Me.PaginaSel = Me.DeterminarTabPageAct
        Select Case Me.PaginaSel.ToString
            Case Me.Pagina1.ToString
            Case Me.Pagina2.ToString
            Case Me.Pagina3.ToString
            Case Else
        End Select
    End Sub

    'BOTONES PARA CERRAR O ACEPTAR

    Private Sub BtnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAceptar.Click
        Dim TipoBtn As Integer
        Dim Titulo As String

        TipoBtn = MsgBoxStyle.Critical
        Dim Mensaje As String

        Mensaje = ""
        ' The edge mode is written before validation, so it is kept even when an error keeps the
        ' form open.
        If Me.OpTab1.Checked = True Then
            Estructuras.Configuracion.CfgTerr.OpBordes = CERRADO
        Else
            Estructuras.Configuracion.CfgTerr.OpBordes = TOROIDAL
        End If

        ' Each dimension is checked on its own, and the messages are joined with a line break so
        ' both can appear in one box. The limit is computed exactly as in the EtMaxHor and
        ' EtMaxVer labels.
        If Me.TxtH.Text = "" Then
            Mensaje = "Debe indicar el número de casillas en horizontal"
        ElseIf CType(Me.TxtH.Text, Integer) > CInt(TMAXH / Me.CmbTam.Text) Then
            Mensaje = "El número de casillas en horizontal no puede ser mayor que " & CInt(TMAXH / Me.CmbTam.Text)
        End If

        If Me.TxtV.Text = "" Then
            ' A line break is added only when an earlier message exists.
            If Mensaje <> "" Then Mensaje = Mensaje & vbNewLine
            Mensaje = Mensaje & "Debe indicar el número de casillas en vertical"
        ElseIf CType(Me.TxtV.Text, Integer) > CInt(TMAXV / Me.CmbTam.Text) Then
            If Mensaje <> "" Then Mensaje = Mensaje & vbNewLine
            Mensaje = Mensaje & "El número de casillas en vertical no puede ser mayor que " & CInt(TMAXV / Me.CmbTam.Text)
        End If

        If Mensaje = "" Then
            ' Nothing is saved unless both checks pass. Hor and Ver both take the single CmbTam
            ' value, so cells are always square.
            Estructuras.Configuracion.CfgTerr.CasH = Me.TxtH.Text : Estructuras.Configuracion.CfgTerr.CasV = Me.TxtV.Text
            Estructuras.Configuracion.CfgTerr.Hor = Me.CmbTam.Text : Estructuras.Configuracion.CfgTerr.Ver = Me.CmbTam.Text
            Me.Close()
        Else
            MsgBox(Mensaje, TipoBtn, Titulo)
        End If
    End Sub

    ''' <summary>
    ''' The cell counts and TxtNumMut share the TeclaPFech and ElimCarFech helpers.
    ''' </summary>
    Private Sub TxtH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtH.KeyPress
        Call TeclaPFech(sender, e)
    End Sub

    Private Sub TxtH_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtH.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub TxtV_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtV.KeyPress
        Call TeclaPFech(sender, e)
    End Sub

    Private Sub TxtV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtV.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    ''' <summary>
    ''' This also runs during load, when CmbTam.Text is set. The empty-text check avoids converting
    ''' "" to a number.
    ''' </summary>
    Private Sub CmbTam_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTam.SelectedIndexChanged
        If Me.CmbTam.Text <> "" Then
            Me.EtMaxHor.Text = "Máx. " & CInt(TMAXH / Me.CmbTam.Text)
            Me.EtMaxVer.Text = "Máx. " & CInt(TMAXV / Me.CmbTam.Text)
        End If
    End Sub

    ''' <summary>
    ''' The list is rebuilt from Variables.Tipos in array order. The rebuild drops the selection, so
    ''' Modify and Delete are disabled until a new selection is made.
    ''' </summary>
    Private Sub LlenarListaTipos()
        Dim j As Integer

        Me.LstTipos.Items.Clear()
        For j = 0 To UBound(Variables.Tipos)
            Me.LstTipos.Items.Add(Variables.Tipos(j).Nombre)
        Next j

        Me.BtnModificar.Enabled = False
        Me.BtnEliminar.Enabled = False
    End Sub

    ''' <summary>
    ''' Copies one species into the editor. The system colour name is translated to the shown name
    ''' so that it matches a CmbColor entry.
    ''' </summary>
    Private Sub VolcarTipo(ByVal Tip As Estructuras.Especie)

        Me.TxtNomEsp.Text = Tip.Nombre
        Me.CmbAñosV.Text = Tip.Vida
        Me.CmbNSem.Text = Tip.NSem
        Me.CmbColor.Text = DatosDefecto.TraducirNomColorSis(Tip.Color.Name)

    End Sub

    'MANIPULACIONES DE LA LISTA DE ESPECIES

    Private Sub LstTipos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LstTipos.SelectedIndexChanged
        Dim J As Integer

        J = Me.LstTipos.SelectedIndex

        If J = -1 Then
            Me.BtnModificar.Enabled = False
            Me.BtnEliminar.Enabled = False
            ' Fields are locked on deselection only in "Agregar" mode. When "Nuevo" clears the
            ' selection, the button text is still "Nuevo", so the fields it just enabled stay
            ' open.
            If Not (Me.BtnAgregar.Text = "Nuevo") Then
                Me.TxtNomEsp.Enabled = False
                Me.CmbAñosV.Enabled = False
                Me.CmbNSem.Enabled = False
                Me.CmbColor.Enabled = False
            End If
            Exit Sub
        Else
            ' The list item's name is mapped back to its array index through ExtraerIndice.
            ' Choosing any species cancels a pending addition by resetting the button to "Nuevo".
            Me.VolcarTipo(Variables.Tipos(ExtraerIndice(Me.LstTipos.Items.Item(J), Variables.Tipos)))
            Me.BtnModificar.Enabled = True
            Me.BtnEliminar.Enabled = True
            Me.TxtNomEsp.Enabled = True
            Me.CmbAñosV.Enabled = True
            Me.CmbNSem.Enabled = True
            Me.CmbColor.Enabled = True
            Me.BtnAgregar.Text = "Nuevo"
        End If
    End Sub

    Private Sub BtnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAgregar.Click
        Dim J, Cont As Integer
        Dim Mensaje, Titulo As String
        Dim TipoBtn, RetMen As Integer
        Dim MensajeNT As String

        'ALGORITMO DE COMPROBACIÓN DE LA ESPECIE NUEVA.

        If UBound(Variables.Tipos) >= NTIPMAX - 1 Then
            Mensaje = "Sólo pueden definirse hasta " & NTIPMAX & " especies de plantas."
            Titulo = "Superado el límite" : TipoBtn = MsgBoxStyle.Critical
            RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
            If RetMen = MsgBoxResult.Ok Then
                Me.BtnAgregar.Enabled = False
                Exit Sub
            End If
        End If

        Select Case Me.BtnAgregar.Text
            Case Is = "Nuevo"
                Me.TxtNomEsp.Enabled = True
                Me.CmbAñosV.Enabled = True
                Me.CmbNSem.Enabled = True
                Me.CmbColor.Enabled = True
                ' The selection is cleared before the text changes to "Agregar", so
                ' LstTipos_SelectedIndexChanged leaves the fields enabled.
                Me.LstTipos.SelectedIndex = -1
                Me.TxtNomEsp.Text = ""
                ' Each combo resets to its first item, which needs non-empty lists.
                Me.CmbAñosV.Text = Me.CmbAñosV.Items(0)
                Me.CmbNSem.Text = Me.CmbNSem.Items(0)
                Me.CmbColor.Text = Me.CmbColor.Items(0)
                Me.BtnAgregar.Text = "Agregar"
            Case Is = "Agregar"
                MensajeNT = VerificarNT()
                If MensajeNT = "" Then
                    ' The array grows by one and keeps its contents, and the new species goes
                    ' last. For example, UBound 2 becomes 3, and index 3 is filled.
                    J = UBound(Variables.Tipos)
                    ReDim Preserve Variables.Tipos(J + 1)
                    Cont = J + 1
                    Variables.Tipos(Cont).Nombre = Me.TxtNomEsp.Text
                    Variables.Tipos(Cont).Vida = CType(Me.CmbAñosV.Text, Integer)
                    Variables.Tipos(Cont).NSem = CType(Me.CmbNSem.Text, Integer)
                    Variables.Tipos(Cont).Color = Color.FromName(DatosDefecto.DesTraducirNomColorSis(Me.CmbColor.Text))
                    Call LlenarListaTipos()
                    Me.BtnAgregar.Text = "Nuevo"
                    Me.TxtNomEsp.Enabled = False
                    Me.CmbAñosV.Enabled = False
                    Me.CmbNSem.Enabled = False
                    Me.CmbColor.Enabled = False
                Else
                    Mensaje = MensajeNT
                    Titulo = "Error en los datos de la nueva especie" : TipoBtn = MsgBoxStyle.Critical
                    RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
                    Exit Sub
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Returns the first broken rule as a message, or an empty string if the new species is valid.
    ''' The name must not be empty, and both the name and the colour must be unique among the
    ''' existing species. Propia is the index of the species being modified, which may keep its
    ''' own name and colour.
    ''' </summary>
    Private Function VerificarNT(Optional ByVal Propia As Integer = -1) As String
        Dim J As Integer

        'Un tipo no puede tener nombre vacío.
        If Me.TxtNomEsp.Text = "" Then
            Return ("El nombre de la especie no puede quedar vacío")
        End If

        J = ExtraerIndice(Me.TxtNomEsp.Text, Variables.Tipos)

        'No pueden existir especies con el mismo nombre.
        If J <> -1 And J <> Propia Then
            Return ("Dos especies distintas de planta no pueden tener el mismo nombre")
        End If

        J = ExtraerIndice(Color.FromName(DatosDefecto.DesTraducirNomColorSis(Me.CmbColor.Text)), Variables.Tipos)

        'Tampoco pueden existir especies con el mismo color.
        If J <> -1 And J <> Propia Then
            Return ("Dos especies distintas de planta no deben representarse con el mismo color")
        End If

        Return ("")
    End Function

    Private Sub BtnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCerrar.Click
        ' Board changes are dropped here, but species edits already written to Variables.Tipos
        ' remain.
        Me.Close()
    End Sub

    Private Sub BtnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnModificar.Click
        Dim J As Integer
        Dim Mensaje, Titulo As String
        Dim TipoBtn, RetMen As Integer
        'limito esta rutina por si acaso se manipula la lista.
        J = Me.LstTipos.SelectedIndex
        If J = -1 Then
            Me.BtnModificar.Enabled = False
            Me.BtnEliminar.Enabled = False
            Exit Sub
        End If

        ' The index comes from the list's name, not from the editor. The editor may hold a new
        ' name, and the species must be allowed to keep its own name and colour.
        Mensaje = VerificarNT(ExtraerIndice(Me.LstTipos.Text, Variables.Tipos))
        If Mensaje <> "" Then
            Titulo = "Error en los datos de la especie" : TipoBtn = MsgBoxStyle.Critical
            RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
            Exit Sub
        End If

        Mensaje = "¿Desea modificar los datos de la especie " & Me.LstTipos.Text & "?"
        Titulo = "Confirmación" : TipoBtn = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation
        RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
        If RetMen = MsgBoxResult.Yes Then
            ' LstTipos.Text still holds the old name here, because the list is rebuilt only after
            ' the update.
            J = ExtraerIndice(Me.LstTipos.Text, Variables.Tipos)
            Variables.Tipos(J).Nombre = Me.TxtNomEsp.Text
            Variables.Tipos(J).Vida = CType(Me.CmbAñosV.Text, Integer)
            Variables.Tipos(J).NSem = CType(Me.CmbNSem.Text, Integer)
            Variables.Tipos(J).Color = Color.FromName(DatosDefecto.DesTraducirNomColorSis(Me.CmbColor.Text))
            ' Rebuilding shows a renamed species and clears the selection.
            Call LlenarListaTipos()
            Mensaje = "Modificación efectuada" : TipoBtn = MsgBoxStyle.Information
            RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
        End If
    End Sub

    Private Sub BtnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEliminar.Click
        Dim J, I As Integer
        Dim Mensaje, Titulo As String
        Dim TipoBtn, RetMen As Integer
        Dim IndiceArray As Integer

        J = Me.LstTipos.SelectedIndex
        If J = -1 Then
            Me.BtnModificar.Enabled = False
            Me.BtnEliminar.Enabled = False
            Exit Sub
        End If

        Mensaje = "¿Desea eliminar la especie " & Me.LstTipos.Text & "?"
        Titulo = "Confirmación" : TipoBtn = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation
        RetMen = MsgBox(Mensaje, TipoBtn, Titulo)

        If RetMen <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Found by name because list order and array order are both rebuilt from Variables.Tipos
        ' but are not tracked together.
        IndiceArray = ExtraerIndice(Me.LstTipos.Text, Variables.Tipos)

        ' Later elements shift down one place, and then the array shrinks by one. For example,
        ' with UBound 3 and index 1, Tipos(1) takes Tipos(2), Tipos(2) takes Tipos(3), and the
        ' array is cut to UBound 2. The last element needs no shift.
        If IndiceArray <> UBound(Variables.Tipos) Then
            For I = IndiceArray To UBound(Variables.Tipos) - 1
                Variables.Tipos(I) = Variables.Tipos(I + 1)
            Next I
        End If
        ' Deleting the only species leaves a zero-length array, and the list refill then adds
        ' nothing.
        ReDim Preserve Variables.Tipos(UBound(Variables.Tipos) - 1)

        Call LlenarListaTipos()

        Mensaje = "Especie eliminada" : TipoBtn = MsgBoxStyle.Information
        RetMen = MsgBox(Mensaje, TipoBtn, Titulo)
        ' After a deletion the count is below NTIPMAX again, so Add is re-enabled. Titulo still
        ' holds "Confirmación" from the question.
        If RetMen = MsgBoxResult.Ok Then
            Me.BtnAgregar.Enabled = True
        End If

    End Sub

    'DATOS SOBRE MUTACIONES

    Private Sub Options_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptNacimientos.CheckedChanged, OptPorcentaje.CheckedChanged
        Dim Texto As String

        If Me.OptPorcentaje.Checked = True Then
            'OPCIÓN 1: número de mutaciones por nacimientos basados en tantos por ciento
            Texto = "El número indicado en el cuadro de abajo indica, en tantos por ciento,"
            Texto = Texto & " el porcentaje de plantas que nacen con alguna mutación."
        Else
            'OPCIÓN 2: número de mutaciones por número de nacimientos.
            Texto = "El número indicado en el cuadro de abajo indica, el número bruto de nacimientos"
            Texto = Texto & " tras los cuales se produce una mutación."
        End If
        Me.EtTipo.Text = Texto

    End Sub

    ''' <summary>
    ''' Every mutation input follows the checkbox as a group, so no single field can be enabled on
    ''' its own.
    ''' </summary>
    Private Sub ChkMutaciones_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkMutaciones.CheckedChanged

        If Me.ChkMutaciones.Checked = True Then
            Me.OptNacimientos.Enabled = True
            Me.OptPorcentaje.Enabled = True
            Me.TxtNumMut.Enabled = True
            Me.PLetales.Enabled = True
            Me.PSemMas.Enabled = True
            Me.PSemMenos.Enabled = True
            Me.PEdadMas.Enabled = True
            Me.PEdadMenos.Enabled = True
        Else
            Me.OptNacimientos.Enabled = False
            Me.OptPorcentaje.Enabled = False
            Me.TxtNumMut.Enabled = False
            Me.PLetales.Enabled = False
            Me.PSemMas.Enabled = False
            Me.PSemMenos.Enabled = False
            Me.PEdadMas.Enabled = False
            Me.PEdadMenos.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The five mutation parameters use the decimal key filter TeclaPFechDecimal. TxtNumMut and the
    ''' cell counts use TeclaPFech.
    ''' </summary>
    Private Sub PLetales_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PLetales.KeyPress
        Call TeclaPFechDecimal(sender, e)
    End Sub

    Private Sub PEdadMas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PEdadMas.KeyPress
        Call TeclaPFechDecimal(sender, e)
    End Sub

    Private Sub PEdadMenos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PEdadMenos.KeyPress
        Call TeclaPFechDecimal(sender, e)
    End Sub

    Private Sub PSemMas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PSemMas.KeyPress
        Call TeclaPFechDecimal(sender, e)
    End Sub

    Private Sub PSemMenos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PSemMenos.KeyPress
        Call TeclaPFechDecimal(sender, e)
    End Sub

    Private Sub TxtNumMut_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNumMut.KeyPress
        Call TeclaPFech(sender, e)
    End Sub

    ''' <summary>
    ''' Every numeric box sends TextChanged to ElimCarFech, whichever key filter it uses.
    ''' </summary>
    Private Sub PLetales_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PLetales.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub PEdadMas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PEdadMas.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub PEdadMenos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PEdadMenos.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub PSemMas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PSemMas.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub PSemMenos_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PSemMenos.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

    Private Sub TxtNumMut_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNumMut.TextChanged
        Call ElimCarFech(sender, e)
    End Sub

End Class
