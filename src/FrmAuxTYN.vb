''' <summary>
''' Dialog that adds, changes or deletes the number of plants wanted for one species in the shared
''' list PPColocar. The caller picks the mode through TipOpTYN ("Agr", "Mod" or "Eli") and, for the
''' last two, the species and count through NomEs and NumP. Load fills the species list from Tipos
''' and labels the button. BtnOper_Click checks the count against the board capacity CasH * CasV and
''' updates PPColocar, and also Plantas on delete. TxtNum is limited to digits by the EvitarLetras
''' handlers.
''' </summary>
Public Class FrmAuxTYN

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    Private Sub FrmAuxTYN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim N As Integer
        With CmbTipos
            .Items.Clear()
            ' Every entry of Tipos is offered by its Nombre, so Tipos must already be filled.
            For N = 0 To UBound(Tipos)
                .Items.Add(Tipos(N).Nombre)
            Next

        End With
        Select Case TipOpTYN
            Case "Agr"
                BtnOper.Text = "Agregar"
            Case "Mod"
                BtnOper.Text = "Modificar"
                CmbTipos.Text = NomEs
                TxtNum.Text = CStr(NumP)
            Case "Eli"
                BtnOper.Text = "Eliminar"
                CmbTipos.Text = NomEs
                TxtNum.Text = CStr(NumP)
                ' In delete mode both fields are locked, so what gets deleted is exactly the
                ' species and count the caller passed in.
                CmbTipos.Enabled = False
                TxtNum.Enabled = False
        End Select
    End Sub

    Private Sub BtnOper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOper.Click
        Dim Mens, Titu As String
        Dim Tip, Resp As Integer
        Dim Pos, Aux As Integer
        Dim TotC As Integer
        Dim N1 As Integer

        ' An empty count is refused in every mode; a Critical box has only an OK button, so this
        ' always exits.
        If TxtNum.Text = "" Then
            Mens = "Debe introducir algún valor para el número de plantas"
            Tip = MsgBoxStyle.Critical
            Titu = "Error en los datos de entrada"
            Resp = MsgBox(Mens, Tip, Titu)
            If Resp = MsgBoxResult.Ok Then
                Exit Sub
            End If
        End If
        Select Case TipOpTYN
            Case "Agr"
                If CmbTipos.Text = "" Then
                    Mens = "Debe elegir la especie de las plantas"
                    Tip = MsgBoxStyle.Critical
                    Titu = "Error en los datos de entrada"
                    Resp = MsgBox(Mens, Tip, Titu)
                    Exit Sub
                End If
                ' Board capacity, e.g. 10 by 8 squares gives 80.
                TotC = Configuracion.CfgTerr.CasH * Configuracion.CfgTerr.CasV
                ' Counts every species, placed and pending, plus the new number: with 75 already
                ' and 6 more, 81 > 80 is refused and the form closes.
                If (TotalPlantas() + CInt(TxtNum.Text)) > TotC Then
                    Mens = "No pueden colocarse más de " & CStr(TotC) & " plantas en este tablero"
                    Titu = "Número de plantas superior a las casillas del tablero"
                    Tip = MsgBoxStyle.Critical
                    Resp = MsgBox(Mens, Tip, Titu)
                    If Resp = MsgBoxResult.Ok Then
                        Me.Close()
                        Exit Sub
                    End If
                End If
                ' Each species may appear only once in PPColocar; a second add is refused with a
                ' message.
                If Not YaEsta(CmbTipos.Text) Then
                    ' Aux is -1 when the list is empty, so the first entry lands at index 0.
                    If PPColocar Is Nothing Then Aux = -1 Else Aux = UBound(PPColocar)
                    ReDim Preserve PPColocar(Aux + 1)
                    With PPColocar(Aux + 1)
                        .NomTipo = CmbTipos.Text
                        .PorPoner = CInt(TxtNum.Text)
                        .Puestas = 0
                    End With
                Else
                    Mens = "Ya ha introducido un número de plantas para esta especie."
                    Titu = "Operación cancelada"
                    Tip = MsgBoxStyle.Exclamation
                    Resp = MsgBox(Mens, Tip, Titu)
                End If
            Case "Mod"
                ' Pos is the index ExtraerIndice returns for the chosen species in PPColocar.
                Pos = ExtraerIndice(CmbTipos.Text, PPColocar)
                TotC = Configuracion.CfgTerr.CasH * Configuracion.CfgTerr.CasV
                ' The new total, with the other species' plants, must fit on the board, and may
                ' not drop below the plants already on the board.
                If TotalPlantas() - PPColocar(Pos).PorPoner - PPColocar(Pos).Puestas + CInt(TxtNum.Text) > TotC Then
                    Mens = "No pueden colocarse más de " & CStr(TotC) & " plantas en este tablero"
                    Titu = "Número de plantas superior a las casillas del tablero"
                    Tip = MsgBoxStyle.Critical
                    Resp = MsgBox(Mens, Tip, Titu)
                ElseIf PPColocar(Pos).Puestas > CInt(TxtNum.Text) Then
                    Mens = "Hay colocadas en el tablero más plantas de esta clase que el nuevo número indicado."
                    Mens &= vbCrLf & "Elimine del tablero las que desee antes de modificar el número total."
                    Tip = MsgBoxStyle.Critical
                    Titu = "Muy pocas plantas"
                    Resp = MsgBox(Mens, Tip, Titu)
                Else
                    ' The typed number is the species' new total, split into plants already placed
                    ' and plants still to place: with Puestas 3 and a new total of 10, PorPoner
                    ' becomes 7.
                    With PPColocar(Pos)
                        .PorPoner = CInt(TxtNum.Text) - .Puestas
                    End With
                End If
            Case "Eli"
                If CInt(TxtNum.Text) = 1 Then
                    Mens = "¿Desea eliminar la planta de la especie " & CmbTipos.Text & "?"
                Else
                    Mens = "¿Desea eliminar las " & TxtNum.Text & " plantas de la especie " & CmbTipos.Text & "?"
                End If
                Titu = "Confirmación"
                Tip = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation
                Resp = MsgBox(Mens, Tip, Titu)
                ' Only Yes deletes; No falls through to closing the form.
                If Resp = MsgBoxResult.Yes Then
                    Pos = ExtraerIndice(CmbTipos.Text, PPColocar)
                    ' Entries after Pos move down one place, keeping their order; when Pos is the
                    ' last entry nothing moves.
                    If Pos <> PPColocar.GetUpperBound(0) Then
                        For N1 = Pos To PPColocar.GetUpperBound(0) - 1
                            PPColocar(N1) = PPColocar(N1 + 1)
                        Next
                    End If

                    ' Drops the now duplicated last slot. Removing the only entry leaves a
                    ' zero-length array, not Nothing, so UBound gives -1 and the loops here and in
                    ' the helpers do nothing.
                    ReDim Preserve PPColocar(PPColocar.GetUpperBound(0) - 1)
                    ' The species' plants already on the board go too, as the question says.
                    If Plantas IsNot Nothing Then Plantas = Array.FindAll(Plantas, Function(P) P.Ident.Nombre <> CmbTipos.Text)
                    Mens = "Operación realizada"
                    Tip = MsgBoxStyle.Information
                    Resp = MsgBox(Mens, Tip, Titu)
                End If
        End Select
        ' The form closes after every path that reaches here, including refused changes.
        Me.Close()
    End Sub


    Private Sub BtnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flags non-digit keys; TxtNum_TextChanged then strips them, so the CInt calls above see only
    ''' digits once the text is not empty.
    ''' </summary>
    Private Sub TxtNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtNum.KeyPress
        TeclaPFech(sender, e)
    End Sub

    Private Sub TxtNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNum.TextChanged
        ElimCarFech(sender, e)
    End Sub

    ''' <summary>
    ''' Exact, case-sensitive match on NomTipo; False for an empty or missing list.
    ''' </summary>
    Private Function YaEsta(ByVal Nom As String) As Boolean
        Dim I As Integer
        If Not PPColocar Is Nothing Then
            For I = 0 To UBound(PPColocar)
                If PPColocar(I).NomTipo = Nom Then
                    Return True
                End If
            Next I
        Else
            Return False
        End If
        Return False
    End Function

    ''' <summary>
    ''' A species counts with both its placed and pending plants, e.g. 4 placed and 3 pending add 7;
    ''' an absent list gives 0.
    ''' </summary>
    Private Function TotalPlantas() As Integer
        Dim I, Tot As Integer
        Tot = 0
        'cuenta el total de plantas
        If Not PPColocar Is Nothing Then
            For I = 0 To UBound(PPColocar)
                'se suman tanto las que ya están colocadas
                'en las casillas como las que no
                Tot += PPColocar(I).PorPoner + PPColocar(I).Puestas
            Next I
        Else
            Return 0
        End If
        Return Tot
    End Function

End Class
