' Sets up the starting board of a plant simulation: the user lists species with a number of plants
' for each, then either scatters them at random or places and removes them by clicking cells of a
' small board. The form works on the Tipos, PPColocar and Plantas arrays, which it does not
' declare. Tipos supplies species data. PPColocar keeps, per species, the counts still to place
' (PorPoner) and already placed (Puestas). Plantas holds each placed plant with its cell. Every
' placement updates Plantas and the counts together, a 200 ms timer repaints the board from
' Plantas, and BtnComenzar's caption doubles as the mode switch its click handler reads.
#Region " Imports "

Imports System.Drawing

#End Region

Public Class FrmInicializacion

#Region " Declaraciones "

    '----------//Declaraciones\\----------
    '----Constantes
    Private Const XCAS As Integer = 10
    Private Const YCAS As Integer = 10

#End Region

#Region " Load "

    Private Sub FrmInicializacion_Load( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        Dim Iter As Integer

        ' The extra pixel leaves room past the last cell edge; with 40 horizontal cells the board
        ' is 10 * 40 + 1 = 401 pixels wide.
        TerrenoPeq.Width = (XCAS * Estructuras.Configuracion.CfgTerr.CasH) + 1
        TerrenoPeq.Height = (YCAS * Estructuras.Configuracion.CfgTerr.CasV) + 1
        ' The form starts in random mode. The two option-button handlers keep BtnComenzar's
        ' caption in step with the mode, and that caption selects the action in BtnComenzar_Click.
        OpcAleat.Checked = True
        BtnComenzar.Text = "Distribuir aleat."
        EtColocadas.Text = ""
        EtFaltan.Text = ""

        With CmbEnColocacion
            .Items.Clear()
            ' The combo lists every species in Tipos, not only those in PPColocar, so a chosen
            ' species may have nothing to place; the index-changed handler warns in that case.
            For Iter = 0 To UBound(Tipos)
                .Items.Add(Tipos(Iter).Nombre)
            Next
        End With

        ' Owner drawing lets LstTipyNum_DrawItem show each name#count entry as two columns.
        LstTipyNum.DrawMode = DrawMode.OwnerDrawFixed

        LlenarLstTipyNum()

        ' The board is repainted from Plantas every 200 ms, which is how new placements and cells
        ' erased elsewhere become visible.
        Tempor.Interval = 200
        Tempor.Enabled = True
    End Sub

#End Region

#Region " MouseDown "

    Private Sub TerrenoPeq_MouseDown( _
    ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles TerrenoPeq.MouseDown

        Dim Point As Point
        Dim Msg As String
        Dim Caption As String
        Dim Msgstyle As Integer
        Dim MsgResponse As Integer


        ' Clicks edit the board only in manual mode; in random mode they are ignored.
        If OpcIntrod.Checked = True Then
            Select Case e.Button
                Case MouseButtons.Left
                    ' Converts the pixel position to a board cell from the board size and the cell
                    ' size.
                    Point = CalcularCoorTablero(e.X, e.Y, TerrenoPeq.Width, TerrenoPeq.Height, XCAS, YCAS)
                    'Si la casilla ya está ocupada salimos del procedimiento
                    If CasOcupada(Point, Plantas) = True Then
                        Msg = "Casilla ocupada"
                        Caption = "Operación cancelada"
                        Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly
                        MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                        ' An OK-only box returns Ok, so an occupied cell leaves the handler
                        ' without placing anything.
                        If MsgResponse = MsgBoxResult.Ok Then
                            Exit Sub
                        End If
                    End If
                    'Miramos si todavía quedan plantas por colocar del tipo seleccionado en CmbEnColocacion
                    If CmbEnColocacion.Text <> "" Then
                        Dim IndicPP As Integer
                        ' Looks the selected species up in PPColocar; -1 means it has no entry
                        ' among the plants to place.
                        IndicPP = ExtraerIndice(CmbEnColocacion.Items(CmbEnColocacion.SelectedIndex), PPColocar)

                        If IndicPP = -1 Then
                            Msg = "No hay plantas que colocar"
                            Caption = "Operación cancelada"
                            Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly
                            MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                            If MsgResponse = MsgBoxResult.Ok Then
                                Exit Sub
                            End If
                        End If

                        ' When nothing is left to place for the species, the plant is refused with
                        ' a message and the counts stay unchanged.
                        If PPColocar(IndicPP).PorPoner > 0 Then
                            Dim AuxTam As Integer
                            ' Plantas is either Nothing or, after BtnBorrar_Click, an empty array
                            ' with UBound -1; both give AuxTam = -1, so the first plant lands at
                            ' index 0.
                            If Plantas Is Nothing Then
                                AuxTam = -1
                            Else
                                AuxTam = UBound(Plantas)
                            End If
                            ReDim Preserve Plantas(AuxTam + 1)
                            With Plantas(AuxTam + 1)
                                .Ident.Nombre = CmbEnColocacion.Text
                                .DActuales.Edad = 0
                                .DActuales.Posicion = Point

                                'Fenotipo y genotipo de su especie, como en la distribución aleatoria
                                Dim AuxIndT As Integer = ExtraerIndice(CmbEnColocacion.Text, Tipos)
                                ' Copies name, NSem and Vida of the species into both fenotipo and
                                ' genotipo, as BtnComenzar_Click does for random placement, so
                                ' hand-placed and scattered plants start alike.
                                .Fenotipo.Nombre = Tipos(AuxIndT).Nombre
                                .Fenotipo.NSem = Tipos(AuxIndT).NSem
                                .Fenotipo.Vida = Tipos(AuxIndT).Vida
                                .Genotipo.Nombre = Tipos(AuxIndT).Nombre
                                .Genotipo.NSem = Tipos(AuxIndT).NSem
                                .Genotipo.Vida = Tipos(AuxIndT).Vida
                            End With

                            ' Moves one plant from to-place to placed, so PorPoner + Puestas, the
                            ' total shown in the list, stays the same.
                            With PPColocar(IndicPP)
                                .PorPoner = .PorPoner - 1
                                .Puestas = .Puestas + 1
                            End With

                            EtColocadas.Text = "Colocadas: " & PPColocar(IndicPP).Puestas
                            EtFaltan.Text = "Por colocar: " & PPColocar(IndicPP).PorPoner
                        Else
                            Msg = "Ya ha colocado todas las plantas del tipo: " & CmbEnColocacion.Text
                            Caption = "Colocación del tipo finalizada"
                            Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly
                            MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                        End If
                    Else

                        Msg = "Debe seleccionar algún tipo de planta en el desplegable """ & "Colocar plantas del tipo:" & """ "
                        Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly
                        Caption = "Especie sin seleccionar"
                        MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                    End If

                Case MouseButtons.Right
                    ' Right-clicking removes the plant in the clicked cell and gives it back to
                    ' its species' count.
                    Point = CalcularCoorTablero(e.X, e.Y, TerrenoPeq.Width, TerrenoPeq.Height, XCAS, YCAS)
                    '*******************
                    'Si la casilla está libre no hay planta para quitar
                    If CasOcupada(Point, Plantas) = False Then
                        Msg = "La casilla está libre. No puede quitar una planta de donde no la hay."
                        Caption = "Operación cancelada"
                        Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly
                        MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                        If MsgResponse = MsgBoxResult.Ok Then
                            Exit Sub
                        End If
                    End If
                    '*******************
                    Dim IndicPP As Integer
                    ' The counts to restore belong to the species of the plant in the cell, read
                    ' through DevNombre, not to the species selected in the combo.
                    IndicPP = ExtraerIndice(DevNombre(Point), PPColocar)
                    Dim Iter As Integer
                    Dim MemReposArray As Integer
                    'Averiguamos la posición que ocupa la planta que queremos eliminar dentro del array Plantas
                    For Iter = 0 To UBound(Plantas)
                        ' Finds the index in Plantas of the plant at the clicked cell, which the
                        ' check above showed to be occupied.
                        With Plantas(Iter)
                            If .DActuales.Posicion.X = Point.X And .DActuales.Posicion.Y = Point.Y Then
                                MemReposArray = Iter
                                Exit For
                            End If
                        End With
                    Next
                    'Si la posición es la primera y el tamaño del array es 0, tras quitar la planta el array queda vacío. 
                    'Por eso ponemos el array a cero dimensiones
                    If MemReposArray = 0 And UBound(Plantas) = 0 Then
                        ReDim Plantas(-1)
                    Else
                        'Ajustamos el array al tamaño adecuado después de sobrescribir la casilla con la siguiente
                        Dim Aux As Integer
                        ' Shifts every later plant down one slot over the removed one, then drops
                        ' the last slot; with three plants, removing index 0 copies 1 to 0 and 2
                        ' to 1 and shrinks UBound from 2 to 1.
                        Aux = UBound(Plantas) - 1
                        For Iter = MemReposArray To Aux
                            Plantas(Iter) = Plantas(Iter + 1)
                        Next
                        ReDim Preserve Plantas(Aux)
                    End If
                    With PPColocar(IndicPP)
                        .PorPoner = .PorPoner + 1
                        .Puestas = .Puestas - 1
                    End With
                    ' Selecting the removed plant's species in the combo shows its counts and
                    ' makes the next left click place that species again.
                    CmbEnColocacion.Text = PPColocar(IndicPP).NomTipo
                    EtColocadas.Text = "Colocadas: " & PPColocar(IndicPP).Puestas
                    EtFaltan.Text = "Por colocar: " & PPColocar(IndicPP).PorPoner
                    Dim G As Graphics
                    Dim Caja As SolidBrush
                    G = TerrenoPeq.CreateGraphics
                    Dim XcasPixels, YcasPixels As Integer
                    ' Erases only the clicked cell by painting it in the board's back colour; cell
                    ' (3, 5) is the 10 by 10 square starting at pixel (30, 50). The timer's next
                    ' tick redraws the grid over it.
                    XcasPixels = XCAS * Point.X
                    YcasPixels = YCAS * Point.Y
                    Caja = New SolidBrush(TerrenoPeq.BackColor)
                    G.FillRectangle(Caja, XcasPixels, YcasPixels, XCAS, YCAS)
                    Caja.Dispose()
                    G.Dispose()
            End Select
            End If
    End Sub

#End Region

#Region " Tempor_Tick "

    Private Sub Tempor_Tick( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Tempor.Tick

        ' The grid is drawn after the plants, so where the two overlap the grid is painted last.
        PintarPlantas(TerrenoPeq, XCAS, YCAS, Plantas)

        PintarCuadricula(TerrenoPeq, XCAS, YCAS)
    End Sub

#End Region

#Region " Btn Agregar y Eliminar "

    Private Sub BtnAgregar_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtnAgregar.Click

        ' TipOpTYN tells FrmAuxTYN which operation to perform. The dialog is modal, so the list is
        ' refilled only after it closes.
        TipOpTYN = "Agr"

        Dim FrmAuxTYN As New FrmAuxTYN
        FrmAuxTYN.ShowDialog()

        LlenarLstTipyNum()

        ' Once the list has one entry per species in Tipos there is nothing left to add.
        If LstTipyNum.Items.Count = UBound(Tipos) + 1 Then
            BtnAgregar.Enabled = False
        End If

    End Sub


    Private Sub BtnElim_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtnElim.Click

        If LstTipyNum.SelectedIndex <> -1 Then
            TipOpTYN = "Eli"

            Dim AuxNueva() As String

            ' Splits the selected entry into species name and total, which NomEs and NumP pass on
            ' to the dialog.
            AuxNueva = DivideCad(LstTipyNum.Items(LstTipyNum.SelectedIndex))
            NomEs = AuxNueva(0)
            NumP = CInt(AuxNueva(1))

            Dim FrmAuxTYN As New FrmAuxTYN
            FrmAuxTYN.ShowDialog()

            LlenarLstTipyNum()
            ' The board is wiped so that the timer redraws it without the removed plants.
            TerrenoPeq.Refresh()
        Else
            ' Without a selection there is nothing to edit, so both buttons stay off until
            ' LstTipyNum_SelectedIndexChanged enables them again.
            BtnModNum.Enabled = False
            BtnElim.Enabled = False
        End If

        ' Removing a species frees a slot, so adding becomes possible again.
        If LstTipyNum.Items.Count < UBound(Tipos) + 1 Then
            BtnAgregar.Enabled = True
        End If
    End Sub

#End Region

#Region " Btn ModNum "

    Private Sub BtnModNum_Click( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles BtnModNum.Click

        If LstTipyNum.SelectedIndex <> -1 Then
            TipOpTYN = "Mod"

            Dim AuxNueva() As String

            ' Same hand-over as for removal: name and total go to the dialog through NomEs and
            ' NumP, and the list is refilled after it closes.
            AuxNueva = DivideCad(LstTipyNum.Items(LstTipyNum.SelectedIndex))
            NomEs = AuxNueva(0)
            NumP = CInt(AuxNueva(1))

            Dim FrmAuxTYN As New FrmAuxTYN
            FrmAuxTYN.ShowDialog()

            LlenarLstTipyNum()
        Else
            BtnModNum.Enabled = False
            BtnElim.Enabled = False
        End If
    End Sub

#End Region

#Region " LlenarLstTipyNum "

    Private Sub LlenarLstTipyNum()
        LstTipyNum.Items.Clear()
        Dim IterPP As Integer
        If PPColocar Is Nothing = False Then
            For IterPP = 0 To UBound(PPColocar)
                ' Each entry is name#total, where the total is PorPoner + Puestas; with 5 still to
                ' place and 2 placed it reads Name#7. Entries keep the PPColocar order, which
                ' BtnComenzar_Click and BtnBorrar_Click rely on when they match item Iter to
                ' PPColocar(Iter).
                LstTipyNum.Items.Add(PPColocar(IterPP).NomTipo & "#" & PPColocar(IterPP).PorPoner + PPColocar(IterPP).Puestas)
            Next
        End If

    End Sub

#End Region

#Region " LstTipyNum_DrawItem "

    Private Sub LstTipyNum_DrawItem( _
    ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) _
    Handles LstTipyNum.DrawItem

        Dim OWidth As Integer
        Dim PosiItem() As Integer
        Dim TotalAncho As Integer
        Dim ForeColorFont As Brush = Brushes.Black

        TotalAncho = e.Bounds.Width
        ReDim PosiItem(1)
        ' Splits the row 67/33 between name and count; a 200-pixel row gives columns of 134 and 66
        ' pixels.
        PosiItem(0) = CInt(TotalAncho * 0.67)
        PosiItem(1) = CInt(TotalAncho * 0.33)

        Dim AuxItemNueva(1) As String
        ' Index -1 arrives when there is no item to draw; nothing is painted then.
        If e.Index <> -1 Then
            AuxItemNueva = DivideCad(LstTipyNum.Items(e.Index))
            Dim FormatoTexto As New StringFormat
            Dim DimxColum As RectangleF = Nothing
            e.DrawBackground()
            For ColumNum As Short = 0 To 1
                If ColumNum = 0 Then
                    OWidth = e.Bounds.X
                Else
                    ' The second column starts where the first ends, at X + 134 for a 200-pixel
                    ' row.
                    OWidth = OWidth + PosiItem(ColumNum - 1)
                End If
                Dim Ancho As Integer = PosiItem(ColumNum)
                DimxColum = New RectangleF(OWidth, e.Bounds.Y, Ancho, e.Bounds.Height)
                FormatoTexto.Alignment = StringAlignment.Near
                e.Graphics.DrawString(AuxItemNueva(ColumNum), e.Font, ForeColorFont, DimxColum, FormatoTexto)
            Next ColumNum
            e.DrawFocusRectangle()
        End If
    End Sub

#End Region

#Region " BtnSalir "

    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        ' The timer is stopped and released before the form closes, so no tick paints on a board
        ' that is being disposed.
        Tempor.Enabled = False
        Tempor.Dispose()
        Me.Close()
    End Sub

#End Region

#Region " Cambio de Índice del CmbEnColocacion "

    Private Sub CmbEnColocacion_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles CmbEnColocacion.SelectedIndexChanged

        Dim IndicPP As Integer
        ' Unlike a left click, a selection with no PPColocar entry only warns; the labels keep
        ' their previous values.
        IndicPP = ExtraerIndice(CmbEnColocacion.Items(CmbEnColocacion.SelectedIndex), PPColocar)

        If IndicPP <> -1 Then
            EtColocadas.Text = "Colocadas: " & PPColocar(IndicPP).Puestas
            EtFaltan.Text = "Por colocar: " & PPColocar(IndicPP).PorPoner
        Else
            Dim Msg As String
            Msg = "No hay plantas que colocar"
            Dim Msgstyle As Integer
            Msgstyle = MsgBoxStyle.Critical + MsgBoxStyle.OKOnly
            Dim caption As String
            caption = "Advertencia"
            Dim response As Integer
            response = MsgBox(Msg, Msgstyle, caption)
        End If

    End Sub

#End Region

#Region " Activado Desactivado Botones de Listbox "

    ' True from a random distribution until Empezar de nuevo: the species list stays locked.
    Private Distribuidas As Boolean

    Private Sub LstTipyNum_SelectedIndexChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles LstTipyNum.SelectedIndexChanged
        ' Edit and remove are offered only for a selected entry while the plants have not been
        ' distributed at random.
        If LstTipyNum.SelectedIndex <> -1 And Not Distribuidas Then
            BtnModNum.Enabled = True
            BtnElim.Enabled = True
        Else
            BtnModNum.Enabled = False
            BtnElim.Enabled = False
        End If
    End Sub

#End Region

#Region " Cambio en Colocación de las plantas "

    Private Sub OpcAleat_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcAleat.CheckedChanged
        If OpcAleat.Checked = True Then
            ' This caption is compared literally in BtnComenzar_Click, so these texts must match
            ' its Case labels exactly.
            BtnComenzar.Text = "Distribuir aleat."
            ' The species combo is used only for manual placement, so it is enabled only in that
            ' mode.
            CmbEnColocacion.Enabled = False
        Else
            BtnComenzar.Text = "Guardar y salir"
            CmbEnColocacion.Enabled = True
        End If
    End Sub
    Private Sub OpcIntrod_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpcIntrod.CheckedChanged
        If OpcIntrod.Checked = True Then
            BtnComenzar.Text = "Guardar y salir"
            CmbEnColocacion.Enabled = True
        Else
            BtnComenzar.Text = "Distribuir aleat."
            CmbEnColocacion.Enabled = False
        End If
    End Sub

#End Region

#Region " BtnComenzar "

    Private Sub BtnComenzar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnComenzar.Click

        Dim Msg As String
        Dim Caption As String
        Dim Msgstyle As Integer
        Dim MsgResponse As Integer
        Dim Point As Point

        ' The caption set by the option-button handlers selects the action.
        Select Case BtnComenzar.Text
            Case "Guardar y salir"
                ' Manual placements are already in Plantas and PPColocar, so saving consists only
                ' of closing the form.
                Me.Close()
            Case "Distribuir aleat."
                Dim Iter As Integer
                Dim Iter2 As Integer
                Dim AuxDB() As String
                Dim AuxIndPP As Integer
                Dim iMPosic As Integer
                ' Seeds the VB random generator from the system timer, so each distribution
                ' differs.
                Randomize()

                If LstTipyNum.Items.Count = 0 Then
                    Msg = "No hay plantas que colocar"
                    Caption = "Datos que faltan"
                    Msgstyle = MsgBoxStyle.Critical + MsgBoxStyle.OKOnly
                    MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                    If MsgResponse = MsgBoxResult.Ok Then
                        Exit Sub
                    End If

                ElseIf TotSinPoner() = 0 Then
                    ' Every listed plant is already on the board, whether placed by hand or by an
                    ' earlier distribution.
                    Msg = "Ya se han colocado todas las plantas"
                    Caption = "Operación ya realizada"
                    Msgstyle = MsgBoxStyle.Information + MsgBoxStyle.OKOnly
                    MsgResponse = MsgBox(Msg, Msgstyle, Caption)
                    If MsgResponse = MsgBoxResult.Ok Then
                        Exit Sub
                    End If
                End If

                '---------//
                'Distribución aleatoria
                '----//

                For Iter = 0 To LstTipyNum.Items.Count - 1
                    ' Item Iter holds the name used to look up species data, while PPColocar(Iter)
                    ' holds the count still to place.
                    AuxDB = DivideCad(LstTipyNum.Items(Iter))
                    Iter2 = 0
                    ' Iter2 only advances when a free cell is found. Occupied picks are drawn
                    ' again. Only the plants still to place are drawn, so those placed by hand
                    ' count towards the total.
                    While Iter2 < PPColocar(Iter).PorPoner


                        ' The bounds passed are 0 and CasH - 1, and 0 and CasV - 1: the first and
                        ' last cell index on each axis.
                        Point.X = NumAleat(0, Estructuras.Configuracion.CfgTerr.CasH - 1)
                        Point.Y = NumAleat(0, Estructuras.Configuracion.CfgTerr.CasV - 1)
                        '-//Si está libre, la colocamos.
                        If CasOcupada(Point, Plantas) = False Then

                            'Metemos en una casilla...
                            If Plantas Is Nothing = False Then
                                ' Appends at the end of Plantas, using index 0 when the array is
                                ' Nothing or empty.
                                iMPosic = UBound(Plantas)
                            Else
                                iMPosic = -1
                            End If
                            ReDim Preserve Plantas(iMPosic + 1)
                            With Plantas(iMPosic + 1)
                                .Ident.Nombre = AuxDB(0)
                                .DActuales.Edad = 0
                                .DActuales.Posicion = Point

                                'Extraemos índice de la planta en el array de Tipos
                                AuxIndPP = ExtraerIndice(AuxDB(0), Tipos)


                                'Asignamos los datos al fenotipo
                                .Fenotipo.Nombre = Tipos(AuxIndPP).Nombre
                                ' Species data comes from Tipos, found by the name in the list
                                ' entry.
                                .Fenotipo.NSem = Tipos(AuxIndPP).NSem
                                .Fenotipo.Vida = Tipos(AuxIndPP).Vida

                                'Asignamos los datos al genotipo
                                .Genotipo.Nombre = Tipos(AuxIndPP).Nombre
                                .Genotipo.NSem = Tipos(AuxIndPP).NSem
                                .Genotipo.Vida = Tipos(AuxIndPP).Vida

                            End With
                            Iter2 = Iter2 + 1
                        End If
                    End While
                Next

                ' After the loop every plant is on the board: PorPoner becomes 0 and Puestas the
                ' listed total, so with 2 placed by hand and 5 scattered, Name#7 gives Puestas =
                ' 7.
                For Iter = 0 To LstTipyNum.Items.Count - 1
                    AuxDB = DivideCad(LstTipyNum.Items(Iter))
                    With PPColocar(Iter)
                        .PorPoner = 0
                        .Puestas = CInt(AuxDB(1))
                    End With
                Next
                ' Locks the species list until BtnBorrar_Click clears the board.
                Distribuidas = True
                BtnAgregar.Enabled = False
                BtnModNum.Enabled = False
                BtnElim.Enabled = False
        End Select

    End Sub

#End Region

#Region " TotSinPoner "

    ''' <summary>
    ''' Adds up the plants still to place over all species; the result is 0 when PPColocar was never
    ''' created, the same as when everything is placed.
    ''' </summary>
    Private Function TotSinPoner() As Integer
        Dim Iter As Integer
        Dim SumaTotal As Integer = 0
        If PPColocar Is Nothing = False Then
            For Iter = 0 To UBound(PPColocar)
                SumaTotal = SumaTotal + PPColocar(Iter).PorPoner
            Next
            Return SumaTotal
        Else
            Return 0
        End If
    End Function

#End Region

#Region " BtnBorrar "

    Private Sub BtnBorrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBorrar.Click
        Dim Msg As String
        Dim AuxDB() As String
        Dim Iter As Integer
        Dim Caption As String
        Dim MsgResponse As Integer
        Dim Msgstyle As Integer
        Msg = "Va a eliminar todas las plantas colocadas. ¿Desea continuar?"
        Caption = "Operación que no se puede deshacer"
        Msgstyle = MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo
        MsgResponse = MsgBox(Msg, Msgstyle, Caption)
        If MsgResponse = MsgBoxResult.Yes Then
            ' Leaves an empty array rather than Nothing; the append code handles both through
            ' UBound -1.
            ReDim Plantas(-1)
            Distribuidas = False
            For Iter = 0 To LstTipyNum.Items.Count - 1
                AuxDB = DivideCad(LstTipyNum.Items(Iter))
                With PPColocar(Iter)
                    ' Every species goes back to its full listed total to place, with none placed.
                    .PorPoner = CInt(AuxDB(1))
                    .Puestas = 0
                End With
            Next
            Dim G As Graphics
            G = TerrenoPeq.CreateGraphics
            ' Clears the board at once; with Plantas empty, the timer has no plants to repaint.
            G.Clear(TerrenoPeq.BackColor)
            G.Dispose()
            ' As after a removal, adding is possible again while some species in Tipos are not yet
            ' listed.
            If LstTipyNum.Items.Count < UBound(Tipos) + 1 Then
                BtnAgregar.Enabled = True
            End If
            BtnModNum.Enabled = False
            BtnElim.Enabled = False
        End If
    End Sub

#End Region

End Class
