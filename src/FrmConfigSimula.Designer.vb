<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmConfigSimula
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Pagina1 As System.Windows.Forms.TabPage
    Friend WithEvents Pagina2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupRadio As System.Windows.Forms.GroupBox
    Friend WithEvents CmbTam As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GrupoBordes As System.Windows.Forms.GroupBox
    Friend WithEvents OpTab2 As System.Windows.Forms.RadioButton
    Friend WithEvents OpTab1 As System.Windows.Forms.RadioButton
    Friend WithEvents GrupoTam As System.Windows.Forms.GroupBox
    Friend WithEvents EtMaxVer As System.Windows.Forms.Label
    Friend WithEvents EtMaxHor As System.Windows.Forms.Label
    Friend WithEvents TxtV As System.Windows.Forms.TextBox
    Friend WithEvents TxtH As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnCerrar As System.Windows.Forms.Button
    Friend WithEvents BtnAceptar As System.Windows.Forms.Button
    Friend WithEvents Organizador As System.Windows.Forms.TabControl
    Friend WithEvents Pagina3 As System.Windows.Forms.TabPage
    Friend WithEvents BtnEliminar As System.Windows.Forms.Button
    Friend WithEvents BtnModificar As System.Windows.Forms.Button
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents GrupoDatos As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents CmbColor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNSem As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAñosV As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNomEsp As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents LstTipos As System.Windows.Forms.ListBox
    Friend WithEvents GrupoMutaciones As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents OptNacimientos As System.Windows.Forms.RadioButton
    Friend WithEvents OptPorcentaje As System.Windows.Forms.RadioButton
    Friend WithEvents EtTipo As System.Windows.Forms.Label
    Friend WithEvents GrupoCaracMuta As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ChkMutaciones As System.Windows.Forms.CheckBox
    Friend WithEvents PEdadMenos As System.Windows.Forms.TextBox
    Friend WithEvents PEdadMas As System.Windows.Forms.TextBox
    Friend WithEvents PSemMenos As System.Windows.Forms.TextBox
    Friend WithEvents PSemMas As System.Windows.Forms.TextBox
    Friend WithEvents PLetales As System.Windows.Forms.TextBox
    Friend WithEvents TxtNumMut As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Organizador = New System.Windows.Forms.TabControl
        Me.Pagina1 = New System.Windows.Forms.TabPage
        Me.GroupRadio = New System.Windows.Forms.GroupBox
        Me.CmbTam = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.GrupoBordes = New System.Windows.Forms.GroupBox
        Me.OpTab2 = New System.Windows.Forms.RadioButton
        Me.OpTab1 = New System.Windows.Forms.RadioButton
        Me.GrupoTam = New System.Windows.Forms.GroupBox
        Me.EtMaxVer = New System.Windows.Forms.Label
        Me.EtMaxHor = New System.Windows.Forms.Label
        Me.TxtV = New System.Windows.Forms.TextBox
        Me.TxtH = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Pagina2 = New System.Windows.Forms.TabPage
        Me.BtnEliminar = New System.Windows.Forms.Button
        Me.BtnModificar = New System.Windows.Forms.Button
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.GrupoDatos = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.CmbColor = New System.Windows.Forms.ComboBox
        Me.CmbNSem = New System.Windows.Forms.ComboBox
        Me.CmbAñosV = New System.Windows.Forms.ComboBox
        Me.TxtNomEsp = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.LstTipos = New System.Windows.Forms.ListBox
        Me.Pagina3 = New System.Windows.Forms.TabPage
        Me.ChkMutaciones = New System.Windows.Forms.CheckBox
        Me.GrupoCaracMuta = New System.Windows.Forms.GroupBox
        Me.PEdadMenos = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.PEdadMas = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.PSemMenos = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.PSemMas = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.PLetales = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GrupoMutaciones = New System.Windows.Forms.GroupBox
        Me.OptPorcentaje = New System.Windows.Forms.RadioButton
        Me.OptNacimientos = New System.Windows.Forms.RadioButton
        Me.TxtNumMut = New System.Windows.Forms.TextBox
        Me.EtTipo = New System.Windows.Forms.Label
        Me.BtnCerrar = New System.Windows.Forms.Button
        Me.BtnAceptar = New System.Windows.Forms.Button
        Me.Organizador.SuspendLayout()
        Me.Pagina1.SuspendLayout()
        Me.GroupRadio.SuspendLayout()
        Me.GrupoBordes.SuspendLayout()
        Me.GrupoTam.SuspendLayout()
        Me.Pagina2.SuspendLayout()
        Me.GrupoDatos.SuspendLayout()
        Me.Pagina3.SuspendLayout()
        Me.GrupoCaracMuta.SuspendLayout()
        Me.GrupoMutaciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'Organizador
        '
        Me.Organizador.Controls.Add(Me.Pagina1)
        Me.Organizador.Controls.Add(Me.Pagina2)
        Me.Organizador.Controls.Add(Me.Pagina3)
        Me.Organizador.Location = New System.Drawing.Point(8, 16)
        Me.Organizador.Name = "Organizador"
        Me.Organizador.SelectedIndex = 0
        Me.Organizador.Size = New System.Drawing.Size(704, 352)
        Me.Organizador.TabIndex = 0
        '
        'Pagina1
        '
        Me.Pagina1.Controls.Add(Me.GroupRadio)
        Me.Pagina1.Controls.Add(Me.GrupoBordes)
        Me.Pagina1.Controls.Add(Me.GrupoTam)
        Me.Pagina1.Location = New System.Drawing.Point(4, 22)
        Me.Pagina1.Name = "Pagina1"
        Me.Pagina1.Size = New System.Drawing.Size(696, 326)
        Me.Pagina1.TabIndex = 0
        Me.Pagina1.Text = "Terreno"
        '
        'GroupRadio
        '
        Me.GroupRadio.Controls.Add(Me.CmbTam)
        Me.GroupRadio.Controls.Add(Me.Label4)
        Me.GroupRadio.Location = New System.Drawing.Point(440, 32)
        Me.GroupRadio.Name = "GroupRadio"
        Me.GroupRadio.Size = New System.Drawing.Size(144, 96)
        Me.GroupRadio.TabIndex = 7
        Me.GroupRadio.TabStop = False
        Me.GroupRadio.Text = "Tamaño del terreno"
        '
        'CmbTam
        '
        Me.CmbTam.Location = New System.Drawing.Point(8, 48)
        Me.CmbTam.Name = "CmbTam"
        Me.CmbTam.Size = New System.Drawing.Size(128, 21)
        Me.CmbTam.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 24)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Tamaño de las plantas"
        '
        'GrupoBordes
        '
        Me.GrupoBordes.Controls.Add(Me.OpTab2)
        Me.GrupoBordes.Controls.Add(Me.OpTab1)
        Me.GrupoBordes.Location = New System.Drawing.Point(128, 136)
        Me.GrupoBordes.Name = "GrupoBordes"
        Me.GrupoBordes.Size = New System.Drawing.Size(456, 136)
        Me.GrupoBordes.TabIndex = 6
        Me.GrupoBordes.TabStop = False
        Me.GrupoBordes.Text = "Condiciones de borde del tablero"
        '
        'OpTab2
        '
        Me.OpTab2.Location = New System.Drawing.Point(16, 80)
        Me.OpTab2.Name = "OpTab2"
        Me.OpTab2.Size = New System.Drawing.Size(424, 32)
        Me.OpTab2.TabIndex = 1
        Me.OpTab2.Text = "Terreno toroidal: una planta del borde inferior puede lanzar semillas que aparezcan en el borde superior."
        '
        'OpTab1
        '
        Me.OpTab1.Checked = True
        Me.OpTab1.Location = New System.Drawing.Point(16, 32)
        Me.OpTab1.Name = "OpTab1"
        Me.OpTab1.Size = New System.Drawing.Size(424, 32)
        Me.OpTab1.TabIndex = 0
        Me.OpTab1.TabStop = True
        Me.OpTab1.Text = "Bordes cerrados: las plantas de los bordes sólo lanzan al interior del tablero."
        '
        'GrupoTam
        '
        Me.GrupoTam.Controls.Add(Me.EtMaxVer)
        Me.GrupoTam.Controls.Add(Me.EtMaxHor)
        Me.GrupoTam.Controls.Add(Me.TxtV)
        Me.GrupoTam.Controls.Add(Me.TxtH)
        Me.GrupoTam.Controls.Add(Me.Label2)
        Me.GrupoTam.Controls.Add(Me.Label1)
        Me.GrupoTam.Location = New System.Drawing.Point(128, 32)
        Me.GrupoTam.Name = "GrupoTam"
        Me.GrupoTam.Size = New System.Drawing.Size(304, 96)
        Me.GrupoTam.TabIndex = 5
        Me.GrupoTam.TabStop = False
        Me.GrupoTam.Text = "Tamaño del terreno"
        '
        'EtMaxVer
        '
        Me.EtMaxVer.Location = New System.Drawing.Point(208, 56)
        Me.EtMaxVer.Name = "EtMaxVer"
        Me.EtMaxVer.Size = New System.Drawing.Size(88, 24)
        Me.EtMaxVer.TabIndex = 5
        '
        'EtMaxHor
        '
        Me.EtMaxHor.Location = New System.Drawing.Point(208, 24)
        Me.EtMaxHor.Name = "EtMaxHor"
        Me.EtMaxHor.Size = New System.Drawing.Size(88, 24)
        Me.EtMaxHor.TabIndex = 4
        '
        'TxtV
        '
        Me.TxtV.Location = New System.Drawing.Point(128, 52)
        Me.TxtV.Name = "TxtV"
        Me.TxtV.Size = New System.Drawing.Size(72, 20)
        Me.TxtV.TabIndex = 3
        Me.TxtV.Text = ""
        '
        'TxtH
        '
        Me.TxtH.Location = New System.Drawing.Point(128, 20)
        Me.TxtH.Name = "TxtH"
        Me.TxtH.Size = New System.Drawing.Size(72, 20)
        Me.TxtH.TabIndex = 2
        Me.TxtH.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 24)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Casillas en vertical"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Casillas en horizontal"
        '
        'Pagina2
        '
        Me.Pagina2.Controls.Add(Me.BtnEliminar)
        Me.Pagina2.Controls.Add(Me.BtnModificar)
        Me.Pagina2.Controls.Add(Me.BtnAgregar)
        Me.Pagina2.Controls.Add(Me.GrupoDatos)
        Me.Pagina2.Controls.Add(Me.Label8)
        Me.Pagina2.Controls.Add(Me.LstTipos)
        Me.Pagina2.Location = New System.Drawing.Point(4, 22)
        Me.Pagina2.Name = "Pagina2"
        Me.Pagina2.Size = New System.Drawing.Size(696, 326)
        Me.Pagina2.TabIndex = 1
        Me.Pagina2.Text = "Especies de plantas"
        '
        'BtnEliminar
        '
        Me.BtnEliminar.Location = New System.Drawing.Point(416, 256)
        Me.BtnEliminar.Name = "BtnEliminar"
        Me.BtnEliminar.Size = New System.Drawing.Size(80, 24)
        Me.BtnEliminar.TabIndex = 12
        Me.BtnEliminar.Text = "Eliminar"
        '
        'BtnModificar
        '
        Me.BtnModificar.Location = New System.Drawing.Point(296, 256)
        Me.BtnModificar.Name = "BtnModificar"
        Me.BtnModificar.Size = New System.Drawing.Size(80, 24)
        Me.BtnModificar.TabIndex = 11
        Me.BtnModificar.Text = "Modificar"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(184, 256)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(80, 24)
        Me.BtnAgregar.TabIndex = 10
        Me.BtnAgregar.Text = "Añadir"
        '
        'GrupoDatos
        '
        Me.GrupoDatos.Controls.Add(Me.Label5)
        Me.GrupoDatos.Controls.Add(Me.Label3)
        Me.GrupoDatos.Controls.Add(Me.Label6)
        Me.GrupoDatos.Controls.Add(Me.Label7)
        Me.GrupoDatos.Controls.Add(Me.CmbColor)
        Me.GrupoDatos.Controls.Add(Me.CmbNSem)
        Me.GrupoDatos.Controls.Add(Me.CmbAñosV)
        Me.GrupoDatos.Controls.Add(Me.TxtNomEsp)
        Me.GrupoDatos.Location = New System.Drawing.Point(324, 43)
        Me.GrupoDatos.Name = "GrupoDatos"
        Me.GrupoDatos.Size = New System.Drawing.Size(248, 200)
        Me.GrupoDatos.TabIndex = 9
        Me.GrupoDatos.TabStop = False
        Me.GrupoDatos.Text = "Datos del tipo"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(216, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Color de dibujo"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(128, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 32)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Número de semillas / año."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Años de vida"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(216, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Nombre de la especie"
        '
        'CmbColor
        '
        Me.CmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColor.Location = New System.Drawing.Point(16, 160)
        Me.CmbColor.Name = "CmbColor"
        Me.CmbColor.Size = New System.Drawing.Size(216, 21)
        Me.CmbColor.TabIndex = 3
        '
        'CmbNSem
        '
        Me.CmbNSem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNSem.Location = New System.Drawing.Point(128, 104)
        Me.CmbNSem.Name = "CmbNSem"
        Me.CmbNSem.Size = New System.Drawing.Size(104, 21)
        Me.CmbNSem.TabIndex = 2
        '
        'CmbAñosV
        '
        Me.CmbAñosV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAñosV.Location = New System.Drawing.Point(16, 104)
        Me.CmbAñosV.Name = "CmbAñosV"
        Me.CmbAñosV.Size = New System.Drawing.Size(104, 21)
        Me.CmbAñosV.TabIndex = 1
        '
        'TxtNomEsp
        '
        Me.TxtNomEsp.Location = New System.Drawing.Point(16, 40)
        Me.TxtNomEsp.Name = "TxtNomEsp"
        Me.TxtNomEsp.Size = New System.Drawing.Size(216, 20)
        Me.TxtNomEsp.TabIndex = 0
        Me.TxtNomEsp.Text = ""
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(124, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(192, 24)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Tipos de plantas disponibles"
        '
        'LstTipos
        '
        Me.LstTipos.Location = New System.Drawing.Point(124, 75)
        Me.LstTipos.Name = "LstTipos"
        Me.LstTipos.Size = New System.Drawing.Size(192, 160)
        Me.LstTipos.TabIndex = 7
        '
        'Pagina3
        '
        Me.Pagina3.Controls.Add(Me.ChkMutaciones)
        Me.Pagina3.Controls.Add(Me.GrupoCaracMuta)
        Me.Pagina3.Controls.Add(Me.GrupoMutaciones)
        Me.Pagina3.Location = New System.Drawing.Point(4, 22)
        Me.Pagina3.Name = "Pagina3"
        Me.Pagina3.Size = New System.Drawing.Size(696, 326)
        Me.Pagina3.TabIndex = 2
        Me.Pagina3.Text = "Parámetros de mutaciones y evolución"
        '
        'ChkMutaciones
        '
        Me.ChkMutaciones.Location = New System.Drawing.Point(272, 8)
        Me.ChkMutaciones.Name = "ChkMutaciones"
        Me.ChkMutaciones.Size = New System.Drawing.Size(288, 24)
        Me.ChkMutaciones.TabIndex = 2
        Me.ChkMutaciones.Text = "Simulación con mutaciones"
        '
        'GrupoCaracMuta
        '
        Me.GrupoCaracMuta.Controls.Add(Me.PEdadMenos)
        Me.GrupoCaracMuta.Controls.Add(Me.Label12)
        Me.GrupoCaracMuta.Controls.Add(Me.PEdadMas)
        Me.GrupoCaracMuta.Controls.Add(Me.Label13)
        Me.GrupoCaracMuta.Controls.Add(Me.PSemMenos)
        Me.GrupoCaracMuta.Controls.Add(Me.Label11)
        Me.GrupoCaracMuta.Controls.Add(Me.PSemMas)
        Me.GrupoCaracMuta.Controls.Add(Me.Label9)
        Me.GrupoCaracMuta.Controls.Add(Me.PLetales)
        Me.GrupoCaracMuta.Controls.Add(Me.Label10)
        Me.GrupoCaracMuta.Location = New System.Drawing.Point(384, 40)
        Me.GrupoCaracMuta.Name = "GrupoCaracMuta"
        Me.GrupoCaracMuta.Size = New System.Drawing.Size(256, 272)
        Me.GrupoCaracMuta.TabIndex = 1
        Me.GrupoCaracMuta.TabStop = False
        Me.GrupoCaracMuta.Text = "Características de las mutaciones"
        '
        'PEdadMenos
        '
        Me.PEdadMenos.Location = New System.Drawing.Point(160, 192)
        Me.PEdadMenos.Name = "PEdadMenos"
        Me.PEdadMenos.Size = New System.Drawing.Size(80, 20)
        Me.PEdadMenos.TabIndex = 14
        Me.PEdadMenos.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 192)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 24)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "% probabilidad -1 en la edad máxima"
        '
        'PEdadMas
        '
        Me.PEdadMas.Location = New System.Drawing.Point(160, 160)
        Me.PEdadMas.Name = "PEdadMas"
        Me.PEdadMas.Size = New System.Drawing.Size(80, 20)
        Me.PEdadMas.TabIndex = 12
        Me.PEdadMas.Text = ""
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 160)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 24)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "% probabilidad +1 en la edad máxima"
        '
        'PSemMenos
        '
        Me.PSemMenos.Location = New System.Drawing.Point(160, 112)
        Me.PSemMenos.Name = "PSemMenos"
        Me.PSemMenos.Size = New System.Drawing.Size(80, 20)
        Me.PSemMenos.TabIndex = 10
        Me.PSemMenos.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(136, 24)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "% probabilidad -1 en el número de semillas."
        '
        'PSemMas
        '
        Me.PSemMas.Location = New System.Drawing.Point(160, 80)
        Me.PSemMas.Name = "PSemMas"
        Me.PSemMas.Size = New System.Drawing.Size(80, 20)
        Me.PSemMas.TabIndex = 8
        Me.PSemMas.Text = ""
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 24)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "% probabilidad +1 en el número de semillas."
        '
        'PLetales
        '
        Me.PLetales.Location = New System.Drawing.Point(160, 32)
        Me.PLetales.Name = "PLetales"
        Me.PLetales.Size = New System.Drawing.Size(80, 20)
        Me.PLetales.TabIndex = 6
        Me.PLetales.Text = ""
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 24)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "% de mutaciones letales"
        '
        'GrupoMutaciones
        '
        Me.GrupoMutaciones.Controls.Add(Me.OptPorcentaje)
        Me.GrupoMutaciones.Controls.Add(Me.OptNacimientos)
        Me.GrupoMutaciones.Controls.Add(Me.TxtNumMut)
        Me.GrupoMutaciones.Controls.Add(Me.EtTipo)
        Me.GrupoMutaciones.Location = New System.Drawing.Point(96, 40)
        Me.GrupoMutaciones.Name = "GrupoMutaciones"
        Me.GrupoMutaciones.Size = New System.Drawing.Size(224, 272)
        Me.GrupoMutaciones.TabIndex = 0
        Me.GrupoMutaciones.TabStop = False
        Me.GrupoMutaciones.Text = "Tasa de mutaciones"
        '
        'OptPorcentaje
        '
        Me.OptPorcentaje.Location = New System.Drawing.Point(24, 56)
        Me.OptPorcentaje.Name = "OptPorcentaje"
        Me.OptPorcentaje.Size = New System.Drawing.Size(168, 32)
        Me.OptPorcentaje.TabIndex = 16
        Me.OptPorcentaje.Text = "% de mutaciones por nacimientos"
        '
        'OptNacimientos
        '
        Me.OptNacimientos.Location = New System.Drawing.Point(24, 24)
        Me.OptNacimientos.Name = "OptNacimientos"
        Me.OptNacimientos.Size = New System.Drawing.Size(168, 16)
        Me.OptNacimientos.TabIndex = 14
        Me.OptNacimientos.Text = "Número de nacimientos"
        '
        'TxtNumMut
        '
        Me.TxtNumMut.Location = New System.Drawing.Point(72, 232)
        Me.TxtNumMut.Name = "TxtNumMut"
        Me.TxtNumMut.Size = New System.Drawing.Size(72, 20)
        Me.TxtNumMut.TabIndex = 13
        Me.TxtNumMut.Text = ""
        '
        'EtTipo
        '
        Me.EtTipo.Location = New System.Drawing.Point(24, 136)
        Me.EtTipo.Name = "EtTipo"
        Me.EtTipo.Size = New System.Drawing.Size(176, 88)
        Me.EtTipo.TabIndex = 12
        '
        'BtnCerrar
        '
        Me.BtnCerrar.Location = New System.Drawing.Point(544, 376)
        Me.BtnCerrar.Name = "BtnCerrar"
        Me.BtnCerrar.Size = New System.Drawing.Size(104, 24)
        Me.BtnCerrar.TabIndex = 9
        Me.BtnCerrar.Text = "Cancelar"
        '
        'BtnAceptar
        '
        Me.BtnAceptar.Location = New System.Drawing.Point(88, 376)
        Me.BtnAceptar.Name = "BtnAceptar"
        Me.BtnAceptar.Size = New System.Drawing.Size(112, 24)
        Me.BtnAceptar.TabIndex = 8
        Me.BtnAceptar.Text = "Aceptar"
        '
        'FrmConfigSimula
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(720, 414)
        Me.Controls.Add(Me.Organizador)
        Me.Controls.Add(Me.BtnAceptar)
        Me.Controls.Add(Me.BtnCerrar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmConfigSimula"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configuración de los datos generales de la simulación"
        Me.Organizador.ResumeLayout(False)
        Me.Pagina1.ResumeLayout(False)
        Me.GroupRadio.ResumeLayout(False)
        Me.GrupoBordes.ResumeLayout(False)
        Me.GrupoTam.ResumeLayout(False)
        Me.Pagina2.ResumeLayout(False)
        Me.GrupoDatos.ResumeLayout(False)
        Me.Pagina3.ResumeLayout(False)
        Me.GrupoCaracMuta.ResumeLayout(False)
        Me.GrupoMutaciones.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
