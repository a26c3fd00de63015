' Drives a timed plant-population simulation and shows the number of plants of each type. On load
' it builds one row of three labels for each entry of PPColocar inside GrupoRes and grows the form
' to fit, or disables the controls when Plantas is empty. The caption of BtnOperaciones holds the
' run state: starting enables Tempor, and each tick runs EjecutarModelo, advances Año and calls
' LlenarEtiq. LlenarEtiq recounts Plantas by type and, in the registered version, writes to the
' log at RutaLog. BtnDetener empties Plantas and PPColocar and closes the form, along with the
' shared Frm window when it is shown.
Partial Public Class FrmControlSimulacion

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Parallel label arrays indexed like PPColocar, holding the type name, the count and the
    ''' percentage of each row, so row i always describes PPColocar(i).
    ''' </summary>
    Private EtsNom() As Label
    Private EtsNum() As Label
    Private EtsPor() As Label

    ''' <summary>
    ''' Counts the simulated years: it is set to 0 on load, raised by one on each tick, and written
    ''' beside each population line in the log.
    ''' </summary>
    Private Año As Integer 'recoge el año actual
    Private Sub FrmControlSimulacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Fondos, FondosG As Integer 'Para dimensionar la ventana
        Dim PosBoton As Integer

        Fondos = Me.Height
        FondosG = GrupoRes.Height
        PosBoton = BtnOperaciones.Top

        ' Shows the simulation window by default; the box is locked once a run starts.
        ChkMostrar.Checked = True

        ' Plantas is empty rather than Nothing after Empezar de nuevo or a closed run.
        If Not Plantas Is Nothing AndAlso Plantas.Length > 0 Then
            Dim i, NumColoc As Integer

            With CmbIntervalo
                .Items.Clear()
                .Items.Add("500")
                .Items.Add("1000")
                .Items.Add("1500")
                .Items.Add("2000")
                .Items.Add("4000")
            End With
            ' The designer's single template labels are discarded and replaced below by one
            ' generated label of each kind per type.
            EtPorc.Dispose()
            EtNombre.Dispose()
            NumPl.Dispose()

            ' NumColoc is the highest index, not the count: with 3 types it is 2, so the form
            ' grows by 64 pixels and the rows sit at y = 64, 96 and 128.
            NumColoc = UBound(PPColocar)
            Me.Height = Fondos + NumColoc * 32
            GrupoRes.Height = FondosG + NumColoc * 32
            BtnOperaciones.Top = PosBoton + NumColoc * 32
            BtnDetener.Top = PosBoton + NumColoc * 32

            'Puntero a las etiquetas para gestionar su colocación
            ReDim EtsNom(NumColoc)
            ReDim EtsNum(NumColoc)
            ReDim EtsPor(NumColoc)
            For i = 0 To NumColoc
                'Añado una etiqueta para cada tipo y la coloco
                EtsNom(i) = New Label
                With EtsNom(i)
                    .Location = New Point(16, 64 + i * 32)
                    .Name = "EtNombre" & CStr(i)
                    .Size = New System.Drawing.Size(88, 24)
                    .TabIndex = 4 + i
                    ' The colour comes from the Tipos entry at the index ExtraerIndice finds for
                    ' this type's name, so each row keeps its type's colour.
                    .ForeColor = Tipos(ExtraerIndice(PPColocar(i).NomTipo, Tipos)).Color
                End With
                GrupoRes.Controls.Add(EtsNom(i))

                EtsNum(i) = New Label
                With EtsNum(i)
                    .Location = New Point(128, 64 + i * 32)
                    .Name = "NumPl" & CStr(i)
                    .Size = New System.Drawing.Size(88, 24)
                    .TabIndex = 5 + i
                    .ForeColor = Tipos(ExtraerIndice(PPColocar(i).NomTipo, Tipos)).Color
                End With
                GrupoRes.Controls.Add(EtsNum(i))

                EtsPor(i) = New Label
                With EtsPor(i)
                    .Location = New Point(240, 64 + i * 32)
                    .Name = "EtPorc" & CStr(i)
                    .Size = New System.Drawing.Size(96, 24)
                    .TabIndex = 6 + i
                    .ForeColor = Tipos(ExtraerIndice(PPColocar(i).NomTipo, Tipos)).Color
                End With
                GrupoRes.Controls.Add(EtsPor(i))
            Next i

            LlenarEtiq()

            BtnOperaciones.Text = "Iniciar"
            Año = 0
        Else
            Dim txt, Tit As String
            Dim Estilo, Resp As Integer

            txt = "No hay ninguna planta colocada. Debe colocar al menos una de cualquier tipo para que la simulación comience"
            Tit = "No hay plantas iniciales"
            Estilo = MsgBoxStyle.Critical
            Resp = MsgBox(txt, Estilo, Tit)

            ' A Critical message box offers only OK, so the controls are always disabled here, and
            ' BtnDetener then just closes the form.
            If Resp = MsgBoxResult.Ok Then
                CmbIntervalo.Enabled = False
                BtnOperaciones.Text = "Iniciar"
                BtnOperaciones.Enabled = False
            End If
        End If
    End Sub
    'Coloca la información en la etiqueta y en el fichero si es necesario
    Private Sub LlenarEtiq()
        Dim EsOK As Boolean
        Dim i As Integer
        Dim Lin() As String
        Dim NumPPorTipos() As Integer

        NumPPorTipos = ContarPlantas()
        EtNumTot.Text = CStr(UBound(Plantas) + 1)
        EtAño.Text = CStr(Año)
        For i = 0 To UBound(EtsNom)
            EtsNom(i).Text = PPColocar(i).NomTipo
            EtsNum(i).Text = CStr(NumPPorTipos(i))
            ' The share is the count over the total times 100, so 3 plants out of 12 shows 25%.
            EtsPor(i).Text = Redondea4D(NumPPorTipos(i) / CDbl(EtNumTot.Text) * 100) & "%"
        Next i

        'Si está registrada en el fichero de registro guardo los datos
        If CfgProg.CfgGeneral.Version = "registrada" AndAlso RutaLog <> "" Then

            ReDim Lin(UBound(EtsNom))
            ' The first call, when the log file does not exist yet, writes only a header with the
            ' type names; later calls write the counts for the current year.
            If Dir(RutaLog) <> "" Then
                For i = 0 To UBound(Lin)
                    Lin(i) = EtsNum(i).Text
                Next i
                ' The total is added as an extra column after the per-type counts.
                ReDim Preserve Lin(UBound(Lin) + 1)
                Lin(UBound(Lin)) = EtNumTot.Text
                EsOK = GrabarLineaPobl(Lin, Año, RutaLog)
            Else
                For i = 0 To UBound(Lin)
                    Lin(i) = EtsNom(i).Text
                Next i
                EsOK = GrabarCabecPobl(Lin, RutaLog)
            End If
        End If
    End Sub
    'Devuelve un vector asociado con el número de plantas de cada tipo existentes
    Private Function ContarPlantas() As Integer()
        Dim NP(UBound(PPColocar)) As Integer
        Dim i, j As Integer

        For i = 0 To UBound(Plantas)
            ' Each plant is counted under the PPColocar index found for its name, so NP follows
            ' the same order as the label rows.
            j = ExtraerIndice(Plantas(i).Ident.Nombre, PPColocar)
            NP(j) += 1
        Next i

        Return NP
    End Function

    Private Sub BtnOperaciones_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOperaciones.Click
        Dim txt, Tit As String
        Dim Estilo, Resp As Integer

        ' The button's caption is the state machine, so any change to these texts must match the
        ' cases here and the captions set elsewhere in the form.
        Select Case BtnOperaciones.Text
            Case "Iniciar", "Continuar"  'Iniciar, continuar
                Me.ChkMostrar.Enabled = False 'Para que no se pueda quitar la ventana
                'La ejecución periódica de la simulación viene dada por un temporizador
                If Me.CmbIntervalo.Text <> "" Then
                    'Se puede ejecutar el modelo
                    'Se activa el temporizador:
                    BtnOperaciones.Text = "Detener"
                    ' The interval is in milliseconds and comes from the choices loaded on load,
                    ' from 500 to 4000.
                    Tempor.Interval = CInt(CmbIntervalo.Text)
                    Tempor.Enabled = True
                    If ChkMostrar.Checked Then
                        ' The display window is created once and reused when the run continues,
                        ' and its own timer is kept at this form's interval.
                        If Frm Is Nothing Then
                            Frm = New FrmSimulacion()
                            Frm.Show()
                        End If
                        Frm.Tempor.Interval = Tempor.Interval
                        Frm.Tempor.Enabled = True
                    End If
                    EnEjecucion = True
                Else
                    txt = "Debe indicar un intervalo de tiempo entre años de la simulación"
                    Tit = "Falta un dato"
                    Estilo = MsgBoxStyle.Critical
                    Resp = MsgBox(txt, Estilo, Tit)

                    If Resp = MsgBoxResult.Ok Then
                        Exit Sub
                    End If
                End If
            Case "Detener" 'Detener
                Tempor.Enabled = False
                BtnOperaciones.Text = "Continuar"
                EnEjecucion = False
        End Select

    End Sub
    'Ejecuta el modelo y cambia los años hasta el final de la simulación
    Private Sub Tempor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tempor.Tick
        ' The year is raised before LlenarEtiq runs, so the counts it logs carry the year just
        ' simulated.
        EjecutarModelo()
        Año += 1
        LlenarEtiq()
    End Sub

    Private Sub BtnDetener_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetener.Click
        Dim txt, Tit As String
        Dim Estilo, Resp As Integer

        ' Both controls are disabled only when there were no plants on load, so the form closes
        ' without asking.
        If Not CmbIntervalo.Enabled And Not BtnOperaciones.Enabled Then
            Close()
            Exit Sub
        End If

        Tit = "Fin de la simulación"
        Estilo = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation
        If Tempor.Enabled Then
            txt = "La simulación está en marcha. ¿Desea interrumpirla y perder todos los datos?"
        Else
            txt = "Todos los datos se perderán. ¿Desea finalizar la simulación?"
        End If
        Resp = MsgBox(txt, Estilo, Tit)
        If Resp = MsgBoxResult.Yes Then
            If ChkMostrar.Checked AndAlso Not Frm Is Nothing Then
                Frm.Close()
                Frm = Nothing
            End If
            ' Empty arrays rather than Nothing discard the run, so the next load of this form
            ' takes its no-plants path.
            Plantas = New Estructuras.Planta() {}
            PPColocar = New Variables.TiposyNumPorColocar() {}
            Me.Close()
        End If

    End Sub
End Class
