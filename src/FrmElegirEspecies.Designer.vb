Partial Public Class FrmElegirEspecies
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GrupoEspecies As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LstTipos As System.Windows.Forms.ListBox
    Friend WithEvents GrupoDatos As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CmbColor As System.Windows.Forms.ComboBox
    Friend WithEvents CmbNSem As System.Windows.Forms.ComboBox
    Friend WithEvents CmbAñosV As System.Windows.Forms.ComboBox
    Friend WithEvents TxtNomEsp As System.Windows.Forms.TextBox
    Friend WithEvents BtnTodas As System.Windows.Forms.Button
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnUnas As System.Windows.Forms.Button
#End Region

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GrupoEspecies = New System.Windows.Forms.GroupBox
        Me.LstTipos = New System.Windows.Forms.ListBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnUnas = New System.Windows.Forms.Button
        Me.BtnTodas = New System.Windows.Forms.Button
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.GrupoDatos = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.CmbColor = New System.Windows.Forms.ComboBox
        Me.CmbNSem = New System.Windows.Forms.ComboBox
        Me.CmbAñosV = New System.Windows.Forms.ComboBox
        Me.TxtNomEsp = New System.Windows.Forms.TextBox
        Me.GrupoEspecies.SuspendLayout()
        Me.GrupoDatos.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrupoEspecies
        '
        Me.GrupoEspecies.Controls.Add(Me.LstTipos)
        Me.GrupoEspecies.Controls.Add(Me.Label1)
        Me.GrupoEspecies.Location = New System.Drawing.Point(8, 8)
        Me.GrupoEspecies.Name = "GrupoEspecies"
        Me.GrupoEspecies.Size = New System.Drawing.Size(256, 264)
        Me.GrupoEspecies.TabIndex = 0
        Me.GrupoEspecies.TabStop = False
        Me.GrupoEspecies.Text = "Especies presentes"
        '
        'LstTipos
        '
        Me.LstTipos.Location = New System.Drawing.Point(16, 40)
        Me.LstTipos.Name = "LstTipos"
        Me.LstTipos.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.LstTipos.Size = New System.Drawing.Size(224, 199)
        Me.LstTipos.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 24)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Tipos de plantas disponibles"
        '
        'BtnUnas
        '
        Me.BtnUnas.Location = New System.Drawing.Point(24, 280)
        Me.BtnUnas.Name = "BtnUnas"
        Me.BtnUnas.Size = New System.Drawing.Size(112, 24)
        Me.BtnUnas.TabIndex = 8
        Me.BtnUnas.Text = "Unas"
        '
        'BtnTodas
        '
        Me.BtnTodas.Location = New System.Drawing.Point(216, 280)
        Me.BtnTodas.Name = "BtnTodas"
        Me.BtnTodas.Size = New System.Drawing.Size(112, 24)
        Me.BtnTodas.TabIndex = 9
        Me.BtnTodas.Text = "Todas"
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(400, 280)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(112, 24)
        Me.BtnSalir.TabIndex = 10
        Me.BtnSalir.Text = "Cancelar"
        '
        'GrupoDatos
        '
        Me.GrupoDatos.Controls.Add(Me.Label5)
        Me.GrupoDatos.Controls.Add(Me.Label4)
        Me.GrupoDatos.Controls.Add(Me.Label3)
        Me.GrupoDatos.Controls.Add(Me.Label2)
        Me.GrupoDatos.Controls.Add(Me.CmbColor)
        Me.GrupoDatos.Controls.Add(Me.CmbNSem)
        Me.GrupoDatos.Controls.Add(Me.CmbAñosV)
        Me.GrupoDatos.Controls.Add(Me.TxtNomEsp)
        Me.GrupoDatos.Location = New System.Drawing.Point(272, 8)
        Me.GrupoDatos.Name = "GrupoDatos"
        Me.GrupoDatos.Size = New System.Drawing.Size(256, 264)
        Me.GrupoDatos.TabIndex = 12
        Me.GrupoDatos.TabStop = False
        Me.GrupoDatos.Text = "Datos del tipo"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(216, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Color de dibujo"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(128, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 32)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Número de semillas / año."
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 24)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Años de vida"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Nombre de la especie"
        '
        'CmbColor
        '
        Me.CmbColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbColor.Location = New System.Drawing.Point(16, 216)
        Me.CmbColor.Name = "CmbColor"
        Me.CmbColor.Size = New System.Drawing.Size(216, 21)
        Me.CmbColor.TabIndex = 3
        '
        'CmbNSem
        '
        Me.CmbNSem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNSem.Location = New System.Drawing.Point(128, 128)
        Me.CmbNSem.Name = "CmbNSem"
        Me.CmbNSem.Size = New System.Drawing.Size(104, 21)
        Me.CmbNSem.TabIndex = 2
        '
        'CmbAñosV
        '
        Me.CmbAñosV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAñosV.Location = New System.Drawing.Point(16, 128)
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
        'FrmElegirEspecies
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(536, 318)
        Me.Controls.Add(Me.GrupoDatos)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnTodas)
        Me.Controls.Add(Me.BtnUnas)
        Me.Controls.Add(Me.GrupoEspecies)
        Me.Name = "FrmElegirEspecies"
        Me.Text = "FrmElegirEspecies"
        Me.GrupoEspecies.ResumeLayout(False)
        Me.GrupoDatos.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
