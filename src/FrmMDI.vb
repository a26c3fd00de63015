' Runs the main window of the simulation program and sends each menu click to a file dialog, a
' modal dialog or a non-modal child window. Each menu handler picks its branch by comparing the
' sender's string form with the string form of each menu item. The handlers share module-level
' state: the run flag EnEjecucion, the population log path RutaLog, the species path RutaCoG and
' the simulation collections passed to the save routine. The log path chosen in the run menu also
' sets the starting folder of the later file dialogs. On load, the configured edition decides
' which menu items can be used, and then default colours and types are set up.
Imports System.IO
Imports System.Math

Public Class FrmMDI

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

#Region "PROCEDIMIENTOS PRIVADOS"

    ''' <summary>
    ''' Handles the five file-menu items: load and save a simulation (.dsm), load and save species
    ''' data (.des), and quit. Branches match on sender.ToString, so two items with equal string
    ''' forms would both run the first matching branch.
    ''' </summary>
    Private Sub MnuArchivo(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                        Handles MnuArch1.Click, MnuArch2.Click, MnuArch3.Click, MnuArch4.Click, MnuArch5.Click
        Dim Msg As String
        Dim BotMsg As Boolean
        Dim Estilo As Integer
        Dim Boton As Integer
        Dim Titulo As String
        Dim SecQueLlama As String = sender.ToString
        Dim FormularioSec As System.Windows.Forms.Form
        Dim RutaArchivo As String
        Dim OK As Boolean


        If SecQueLlama = MnuArch1.ToString Then

            BotMsg = False
            ' Loading replaces the current data. While a run is in progress, the open dialog
            ' appears only after the user answers Yes. With no run active, it opens straight away.
            If EnEjecucion Then
                Msg = "Hay una ejecución en curso. Si continúa se perderán los datos actuales. ¿Seguir?"
                Estilo = MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton1
                Titulo = "Simulación en curso"
                Boton = MsgBox(Msg, Estilo, Titulo)
                If Boton = MsgBoxResult.Yes Then
                    BotMsg = True
                Else
                    BotMsg = False
                End If
            Else
                BotMsg = True
            End If

            If BotMsg = True Then
                With Me.DialCargar
                    .Filter = "Archivos de texto (*.dsm)|*.dsm|Todos los archivos (*.*)|*.*"
                    .AddExtension = True
                    .DefaultExt = "dsm"
                    ' Until a log path has been chosen, the dialogs start in the user's Personal
                    ' (Documents) folder. After that they start in the folder that holds the log
                    ' file.
                    If RutaLog = "" Then
                        .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                    Else
                        .InitialDirectory = Path.GetDirectoryName(RutaLog)
                    End If
                    .Title = "Ruta del archivo de datos de la simulación (.dsm)"
                    If .ShowDialog = DialogResult.OK Then
                        RutaArchivo = .FileName
                        ' The result of the read is not checked here, so no message follows a
                        ' load.
                        FuncionesFicheros.LeerSimulacion(RutaArchivo)
                    End If
                End With
            End If

        ElseIf SecQueLlama = MnuArch2.ToString Then
            ' Saving is refused while a run is active, and only a warning is shown. Cancelling the
            ' save dialog leaves without any message.
            If EnEjecucion = False Then
                With Me.DialGuardar
                    .Filter = "Archivos de texto (*.dsm)|*.dsm|Todos los archivos (*.*)|*.*"
                    .AddExtension = True
                    .DefaultExt = "dsm"
                    If RutaLog = "" Then
                        .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                    Else
                        .InitialDirectory = Path.GetDirectoryName(RutaLog)
                    End If
                    .Title = "Ruta del archivo de datos de la simulación (.dsm)"
                    If .ShowDialog = DialogResult.OK Then
                        RutaArchivo = .FileName
                        ' GrabarSimulacion returns False on failure. That selects a critical box
                        ' naming the path instead of the completion notice.
                        OK = FuncionesFicheros.GrabarSimulacion(RutaArchivo, Plantas, Semillas, Tipos, PPColocar)
                        If OK = False Then
                            Msg = "Error al guardar el archivo: " + RutaArchivo
                            Estilo = MsgBoxStyle.Critical
                        Else
                            Msg = "Operación finalizada"
                            Estilo = MsgBoxStyle.Information
                        End If
                    Else
                        Exit Sub
                    End If
                End With
            Else
                Msg = "Debe interrumpir la simulación antes de guardarla"
                Estilo = MsgBoxStyle.Exclamation
            End If

            Titulo = "Grabación de la simulación"
            ' The branch ends after the box closes, whichever button was pressed.
            Boton = MsgBox(Msg, Estilo, Titulo)
            If Boton = MsgBoxResult.Ok Then
                Exit Sub
            End If

        ElseIf SecQueLlama = MnuArch3.ToString Then
            ' RutaCoG is cleared first so that a cancelled dialog leaves no earlier species path
            ' for the species form to use.
            RutaCoG = ""
            With Me.DialCargar
                .Filter = "Archivos de texto (*.des)|*.des|Todos los archivos (*.*)|*.*"
                .AddExtension = True
                .DefaultExt = "des"
                If RutaLog = "" Then
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                Else
                    .InitialDirectory = Path.GetDirectoryName(RutaLog)
                End If
                .Title = "Ruta del archivo de datos de especies (.des)"
                If .ShowDialog = DialogResult.OK Then
                    RutaCoG = .FileName
                    If RutaCoG <> "" Then
                        ' TipOpFEE tells FrmElegirEspecies to load from RutaCoG. The form is shown
                        ' modally and disposed once it closes, so the file work is finished before
                        ' this handler returns.
                        TipOpFEE = "Carg"
                        FormularioSec = New FrmElegirEspecies
                        FormularioSec.ShowDialog()
                        FormularioSec.Dispose()
                    End If
                Else
                    Exit Sub
                End If
            End With


        ElseIf SecQueLlama = MnuArch4.ToString Then
            ' As in the load branch, the path is reset before asking, but here the save dialog
            ' lets the user name a new file.
            RutaCoG = ""
            With Me.DialGuardar
                .Filter = "Archivos de texto (*.des)|*.des|Todos los archivos (*.*)|*.*"
                .AddExtension = True
                .DefaultExt = "des"
                If RutaLog = "" Then
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                Else
                    .InitialDirectory = Path.GetDirectoryName(RutaLog)
                End If
                .Title = "Ruta del archivo de datos de especies (.des)"
                If .ShowDialog = DialogResult.OK Then
                    RutaCoG = .FileName
                    If RutaCoG <> "" Then
                        ' The same species form is reused for saving; "Guar" instead of "Carg" is
                        ' the only difference it receives from this handler.
                        TipOpFEE = "Guar"
                        FormularioSec = New FrmElegirEspecies
                        FormularioSec.ShowDialog()
                        FormularioSec.Dispose()
                    End If
                Else
                    Exit Sub
                End If
            End With

        ElseIf SecQueLlama = MnuArch5.ToString Then
            End
        End If

    End Sub

    ''' <summary>
    ''' Opens one of two configuration dialogs modally and disposes of it after it closes, so
    ''' settings change while the main window is blocked.
    ''' </summary>
    Private Sub MnuConfig(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles MnuConf1.Click, MnuConf2.Click
        Dim FormularioSec As Form
        Dim SecQueLlama As String = sender.ToString

        If SecQueLlama = MnuConf1.ToString Then
            FormularioSec = New FrmConfigSimula
            FormularioSec.ShowDialog()
            FormularioSec.Dispose()
        ElseIf SecQueLlama = MnuConf2.ToString Then
            FormularioSec = New FrmInicializacion
            FormularioSec.ShowDialog()
            FormularioSec.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Starts a run or chooses the population log file.
    ''' </summary>
    Private Sub MnuEjecucion(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles MnuEje1.Click, MnuEje2.Click
        Dim Msg As String
        Dim Estilo As Integer
        Dim Boton As Integer
        Dim FormularioSec As Form
        Dim SecQueLlama As String = sender.ToString

        If SecQueLlama = MnuEje1.ToString Then
            ' A run needs at least one placed plant. With none, or none read from a file, only the
            ' error box is shown.
            If PPColocar Is Nothing OrElse PPColocar.Length = 0 Then
                Msg = "No hay plantas colocadas. Debe definir la posición inicial del tablero antes de empezar"
                Dim Titulo As String = "Faltan datos del estado inicial"
                Estilo = MsgBoxStyle.Critical
                Boton = MsgBox(Msg, Estilo, Titulo)
                If Boton = MsgBoxResult.Ok Then
                    Exit Sub
                End If
            Else
                ' The control form is a non-modal MDI child, so the main menus stay usable while
                ' it is open, including the file items that check EnEjecucion. Each click creates
                ' a new instance.
                FormularioSec = New FrmControlSimulacion
                FormularioSec.MdiParent = Me
                FormularioSec.Show()
            End If
        ElseIf SecQueLlama = MnuEje2.ToString Then
            ' Only records the chosen .rpb path in RutaLog and reports it in the status bar;
            ' nothing is written to the file here. Cancelling keeps the previous path.
            With Me.DialGuardar
                .Filter = "Archivos de texto (*.rpb)|*.rpb|Todos los archivos (*.*)|*.*"
                .AddExtension = True
                .DefaultExt = "rpb"
                If RutaLog = "" Then
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                Else
                    .InitialDirectory = Path.GetDirectoryName(RutaLog)
                End If
                .Title = "Ruta del archivo de registro de poblaciones (.rpb)"
                If .ShowDialog = DialogResult.OK Then
                    RutaLog = .FileName
                    Me.BarraEstado.Text = "Los datos de la población se guardan en: " + RutaLog
                End If
            End With
        End If

    End Sub

    ''' <summary>
    ''' Opens FrmGenNumAl as a non-modal MDI child inside this window; each click creates a new
    ''' instance.
    ''' </summary>
    Private Sub MnuHerramientas(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                            Handles MnuHerr1.Click
        Dim FormularioSec As Form
        Dim SecQueLlama As String = sender.ToString


        If SecQueLlama = MnuHerr1.ToString Then
            FormularioSec = New FrmGenNumAl()
            FormularioSec.MdiParent = Me
            FormularioSec.Show()
        End If

    End Sub

    ''' <summary>
    ''' The first two items open the .chm file next to the executable, at its table of contents or
    ''' at its index. The other two show modal forms that are disposed on close.
    ''' </summary>
    Private Sub MnuAyuda(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MnuAyu1.Click, MnuAyu2.Click, MnuAyu3.Click, MnuAyu4.Click
        Dim FormularioSec As Form
        Dim SecQueLlama As String = sender.ToString


        If SecQueLlama = MnuAyu1.ToString Then
            ' HelpNamespace is set again on each click from the startup folder, so the help file
            ' must sit beside the executable.
            Ayuda.HelpNamespace = Application.StartupPath & "\AyuPlantas.chm"
            Help.ShowHelp(Me, Ayuda.HelpNamespace, HelpNavigator.TableOfContents)
        ElseIf SecQueLlama = MnuAyu2.ToString Then
            Ayuda.HelpNamespace = Application.StartupPath & "\AyuPlantas.chm"
            Help.ShowHelp(Me, Ayuda.HelpNamespace, HelpNavigator.Index)
        ElseIf SecQueLlama = MnuAyu3.ToString Then
            FormularioSec = New FrmLeGusto()
            FormularioSec.ShowDialog()
            FormularioSec.Dispose()
        ElseIf SecQueLlama = MnuAyu4.ToString Then
            FormularioSec = New AcercaDe()
            FormularioSec.ShowDialog()
            FormularioSec.Dispose()
        End If

    End Sub


#End Region


    ''' <summary>
    ''' Adjusts the menus to the configured edition before loading defaults. The edition string is
    ''' compared exactly, so a value other than "gratuita" or "registrada" leaves every item as
    ''' designed.
    ''' </summary>
    Private Sub FrmMDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Titulo As String
        Dim Msg As String
        Dim Boton As Integer
        Dim Estilo As Integer

        ' In the "gratuita" edition, the file menu's load and save items and MnuArchLin1 and
        ' MnuArchLin2 are disabled, so only quitting stays available there.
        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            Me.MnuArch1.Enabled = False
            Me.MnuArch2.Enabled = False
            Me.MnuArch3.Enabled = False
            Me.MnuArch4.Enabled = False
            Me.MnuArchLin1.Enabled = False
            Me.MnuArchLin2.Enabled = False
        End If

        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            ' Disabling MnuEje2 leaves RutaLog unset in this edition, so the file dialogs keep
            ' starting in the Personal folder.
            Me.MnuEje2.Enabled = False
            Me.MnuEjeLin1.Enabled = False
        End If

        If Variables.CfgProg.CfgGeneral.Version = "registrada" Then
            ' The "registrada" edition only hides MnuAyu3; it disables nothing.
            Me.MnuAyu3.Visible = False
        End If

        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            ' The status bar is hidden because its only message here comes from MnuEje2, which is
            ' disabled in this edition.
            Me.BarraEstado.Visible = False
        End If

        If Variables.CfgProg.CfgGeneral.Version = "gratuita" Then
            Titulo = "Versión gratuita"
            Msg = "Esta es la versión gratuita del programa. Las opciones inhabilitadas, tanto en los menús del "
            Msg += Chr(13) + Chr(10)
            Msg += "formulario principal como en los secundarios sólo funcionarán en la versión registrada."
            Estilo = MsgBoxStyle.Information
            ' The notice is for information only; the button pressed is not checked.
            Boton = MsgBox(Msg, Estilo, Titulo)
        End If

        ' Default colours and types are set on every start in every edition, after the menu setup.
        Call DatosDefecto.ColoresSistema()
        Call DatosDefecto.TiposDefecto()
    End Sub


End Class
