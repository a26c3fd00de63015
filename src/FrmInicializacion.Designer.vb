<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmInicializacion
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrupoColoca As System.Windows.Forms.GroupBox
    Friend WithEvents GrupoTiposYNum As System.Windows.Forms.GroupBox
    Friend WithEvents OpcIntrod As System.Windows.Forms.RadioButton
    Friend WithEvents OpcAleat As System.Windows.Forms.RadioButton
    Friend WithEvents Tempor As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LstTipyNum As System.Windows.Forms.ListBox
    Friend WithEvents BtnAgregar As System.Windows.Forms.Button
    Friend WithEvents BtnElim As System.Windows.Forms.Button
    Friend WithEvents BtnModNum As System.Windows.Forms.Button
    Friend WithEvents CmbEnColocacion As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EtColocadas As System.Windows.Forms.Label
    Friend WithEvents EtFaltan As System.Windows.Forms.Label
    Friend WithEvents BtnComenzar As System.Windows.Forms.Button
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnBorrar As System.Windows.Forms.Button
    Friend WithEvents PanelTerr As System.Windows.Forms.Panel
    Friend WithEvents TerrenoPeq As System.Windows.Forms.PictureBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.GrupoColoca = New System.Windows.Forms.GroupBox
        Me.OpcIntrod = New System.Windows.Forms.RadioButton
        Me.OpcAleat = New System.Windows.Forms.RadioButton
        Me.PanelTerr = New System.Windows.Forms.Panel
        Me.TerrenoPeq = New System.Windows.Forms.PictureBox
        Me.GrupoTiposYNum = New System.Windows.Forms.GroupBox
        Me.EtFaltan = New System.Windows.Forms.Label
        Me.EtColocadas = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbEnColocacion = New System.Windows.Forms.ComboBox
        Me.BtnModNum = New System.Windows.Forms.Button
        Me.BtnElim = New System.Windows.Forms.Button
        Me.BtnAgregar = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LstTipyNum = New System.Windows.Forms.ListBox
        Me.BtnComenzar = New System.Windows.Forms.Button
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.Tempor = New System.Windows.Forms.Timer(Me.components)
        Me.BtnBorrar = New System.Windows.Forms.Button
        Me.GrupoColoca.SuspendLayout()
        Me.PanelTerr.SuspendLayout()
        Me.GrupoTiposYNum.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrupoColoca
        '
        Me.GrupoColoca.Controls.Add(Me.OpcIntrod)
        Me.GrupoColoca.Controls.Add(Me.OpcAleat)
        Me.GrupoColoca.Controls.Add(Me.PanelTerr)
        Me.GrupoColoca.Location = New System.Drawing.Point(8, 8)
        Me.GrupoColoca.Name = "GrupoColoca"
        Me.GrupoColoca.Size = New System.Drawing.Size(712, 552)
        Me.GrupoColoca.TabIndex = 1
        Me.GrupoColoca.TabStop = False
        Me.GrupoColoca.Text = "Colocación de las plantas"
        '
        'OpcIntrod
        '
        Me.OpcIntrod.Location = New System.Drawing.Point(304, 24)
        Me.OpcIntrod.Name = "OpcIntrod"
        Me.OpcIntrod.Size = New System.Drawing.Size(240, 24)
        Me.OpcIntrod.TabIndex = 1
        Me.OpcIntrod.Text = "Distribución manual"
        '
        'OpcAleat
        '
        Me.OpcAleat.Location = New System.Drawing.Point(24, 24)
        Me.OpcAleat.Name = "OpcAleat"
        Me.OpcAleat.Size = New System.Drawing.Size(240, 24)
        Me.OpcAleat.TabIndex = 0
        Me.OpcAleat.Text = "Distribución aleatoria"
        '
        'PanelTerr
        '
        Me.PanelTerr.AutoScroll = True
        Me.PanelTerr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelTerr.Controls.Add(Me.TerrenoPeq)
        Me.PanelTerr.Location = New System.Drawing.Point(8, 48)
        Me.PanelTerr.Name = "PanelTerr"
        Me.PanelTerr.Size = New System.Drawing.Size(696, 496)
        Me.PanelTerr.TabIndex = 2
        '
        'TerrenoPeq
        '
        Me.TerrenoPeq.Location = New System.Drawing.Point(8, 8)
        Me.TerrenoPeq.Name = "TerrenoPeq"
        Me.TerrenoPeq.Size = New System.Drawing.Size(630, 360)
        Me.TerrenoPeq.TabIndex = 3
        Me.TerrenoPeq.TabStop = False
        '
        'GrupoTiposYNum
        '
        Me.GrupoTiposYNum.Controls.Add(Me.EtFaltan)
        Me.GrupoTiposYNum.Controls.Add(Me.EtColocadas)
        Me.GrupoTiposYNum.Controls.Add(Me.Label3)
        Me.GrupoTiposYNum.Controls.Add(Me.CmbEnColocacion)
        Me.GrupoTiposYNum.Controls.Add(Me.BtnModNum)
        Me.GrupoTiposYNum.Controls.Add(Me.BtnElim)
        Me.GrupoTiposYNum.Controls.Add(Me.BtnAgregar)
        Me.GrupoTiposYNum.Controls.Add(Me.Label2)
        Me.GrupoTiposYNum.Controls.Add(Me.Label1)
        Me.GrupoTiposYNum.Controls.Add(Me.LstTipyNum)
        Me.GrupoTiposYNum.Location = New System.Drawing.Point(728, 8)
        Me.GrupoTiposYNum.Name = "GrupoTiposYNum"
        Me.GrupoTiposYNum.Size = New System.Drawing.Size(248, 336)
        Me.GrupoTiposYNum.TabIndex = 2
        Me.GrupoTiposYNum.TabStop = False
        Me.GrupoTiposYNum.Text = "Tipos de plantas y número"
        '
        'EtFaltan
        '
        Me.EtFaltan.Location = New System.Drawing.Point(24, 296)
        Me.EtFaltan.Name = "EtFaltan"
        Me.EtFaltan.Size = New System.Drawing.Size(208, 24)
        Me.EtFaltan.TabIndex = 10
        Me.EtFaltan.Text = "Label5"
        '
        'EtColocadas
        '
        Me.EtColocadas.Location = New System.Drawing.Point(24, 264)
        Me.EtColocadas.Name = "EtColocadas"
        Me.EtColocadas.Size = New System.Drawing.Size(208, 24)
        Me.EtColocadas.TabIndex = 9
        Me.EtColocadas.Text = "Label4"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 216)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(208, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Colocar plantas del tipo:"
        '
        'CmbEnColocacion
        '
        Me.CmbEnColocacion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbEnColocacion.Location = New System.Drawing.Point(24, 232)
        Me.CmbEnColocacion.Name = "CmbEnColocacion"
        Me.CmbEnColocacion.Size = New System.Drawing.Size(208, 21)
        Me.CmbEnColocacion.TabIndex = 7
        '
        'BtnModNum
        '
        Me.BtnModNum.Location = New System.Drawing.Point(56, 176)
        Me.BtnModNum.Name = "BtnModNum"
        Me.BtnModNum.Size = New System.Drawing.Size(136, 24)
        Me.BtnModNum.TabIndex = 6
        Me.BtnModNum.Text = "Modificar número"
        '
        'BtnElim
        '
        Me.BtnElim.Location = New System.Drawing.Point(136, 144)
        Me.BtnElim.Name = "BtnElim"
        Me.BtnElim.Size = New System.Drawing.Size(96, 24)
        Me.BtnElim.TabIndex = 5
        Me.BtnElim.Text = "Borrar tipo"
        '
        'BtnAgregar
        '
        Me.BtnAgregar.Location = New System.Drawing.Point(16, 144)
        Me.BtnAgregar.Name = "BtnAgregar"
        Me.BtnAgregar.Size = New System.Drawing.Size(96, 24)
        Me.BtnAgregar.TabIndex = 4
        Me.BtnAgregar.Text = "Agregar tipo"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Núm."
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Especie"
        '
        'LstTipyNum
        '
        Me.LstTipyNum.Location = New System.Drawing.Point(16, 40)
        Me.LstTipyNum.Name = "LstTipyNum"
        Me.LstTipyNum.Size = New System.Drawing.Size(216, 95)
        Me.LstTipyNum.TabIndex = 0
        '
        'BtnComenzar
        '
        Me.BtnComenzar.Location = New System.Drawing.Point(736, 360)
        Me.BtnComenzar.Name = "BtnComenzar"
        Me.BtnComenzar.Size = New System.Drawing.Size(112, 24)
        Me.BtnComenzar.TabIndex = 3
        Me.BtnComenzar.Text = "Button1"
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(800, 400)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(104, 24)
        Me.BtnSalir.TabIndex = 4
        Me.BtnSalir.Text = "Salir"
        '
        'BtnBorrar
        '
        Me.BtnBorrar.Location = New System.Drawing.Point(856, 360)
        Me.BtnBorrar.Name = "BtnBorrar"
        Me.BtnBorrar.Size = New System.Drawing.Size(112, 24)
        Me.BtnBorrar.TabIndex = 5
        Me.BtnBorrar.Text = "Empezar de nuevo"
        '
        'FrmInicializacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(984, 566)
        Me.Controls.Add(Me.BtnBorrar)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnComenzar)
        Me.Controls.Add(Me.GrupoTiposYNum)
        Me.Controls.Add(Me.GrupoColoca)
        Me.Name = "FrmInicializacion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Definir la situación inicial del tablero"
        Me.GrupoColoca.ResumeLayout(False)
        Me.PanelTerr.ResumeLayout(False)
        Me.GrupoTiposYNum.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
