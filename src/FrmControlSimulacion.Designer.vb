Partial Public Class FrmControlSimulacion
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents GrupoControl As System.Windows.Forms.GroupBox
    Friend WithEvents GrupoRes As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CmbIntervalo As System.Windows.Forms.ComboBox
    Friend WithEvents BtnOperaciones As System.Windows.Forms.Button
    Friend WithEvents BtnDetener As System.Windows.Forms.Button
    Friend WithEvents EtNumTot As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EtPorc As System.Windows.Forms.Label
    Friend WithEvents EtNombre As System.Windows.Forms.Label
    Friend WithEvents NumPl As System.Windows.Forms.Label
    Friend WithEvents Tempor As System.Windows.Forms.Timer
    Friend WithEvents EtAño As System.Windows.Forms.Label
    Friend WithEvents ChkMostrar As System.Windows.Forms.CheckBox

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GrupoControl = New System.Windows.Forms.GroupBox()
        Me.CmbIntervalo = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GrupoRes = New System.Windows.Forms.GroupBox()
        Me.EtPorc = New System.Windows.Forms.Label()
        Me.EtNombre = New System.Windows.Forms.Label()
        Me.NumPl = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EtAño = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EtNumTot = New System.Windows.Forms.Label()
        Me.BtnOperaciones = New System.Windows.Forms.Button()
        Me.BtnDetener = New System.Windows.Forms.Button()
        Me.Tempor = New System.Windows.Forms.Timer(Me.components)
        Me.ChkMostrar = New System.Windows.Forms.CheckBox()
        Me.GrupoControl.SuspendLayout()
        Me.GrupoRes.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrupoControl
        '
        Me.GrupoControl.Controls.Add(Me.ChkMostrar)
        Me.GrupoControl.Controls.Add(Me.CmbIntervalo)
        Me.GrupoControl.Controls.Add(Me.Label1)
        Me.GrupoControl.Location = New System.Drawing.Point(8, 8)
        Me.GrupoControl.Name = "GrupoControl"
        Me.GrupoControl.Size = New System.Drawing.Size(352, 88)
        Me.GrupoControl.TabIndex = 0
        Me.GrupoControl.TabStop = False
        Me.GrupoControl.Text = "Control de la simulación"
        '
        'CmbIntervalo
        '
        Me.CmbIntervalo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbIntervalo.Location = New System.Drawing.Point(208, 24)
        Me.CmbIntervalo.Name = "CmbIntervalo"
        Me.CmbIntervalo.Size = New System.Drawing.Size(128, 21)
        Me.CmbIntervalo.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 24)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Intervalo entre años (en milisegundos)"
        '
        'GrupoRes
        '
        Me.GrupoRes.Controls.Add(Me.EtPorc)
        Me.GrupoRes.Controls.Add(Me.EtNombre)
        Me.GrupoRes.Controls.Add(Me.NumPl)
        Me.GrupoRes.Controls.Add(Me.Label2)
        Me.GrupoRes.Controls.Add(Me.EtAño)
        Me.GrupoRes.Controls.Add(Me.Label3)
        Me.GrupoRes.Controls.Add(Me.EtNumTot)
        Me.GrupoRes.Location = New System.Drawing.Point(8, 104)
        Me.GrupoRes.Name = "GrupoRes"
        Me.GrupoRes.Size = New System.Drawing.Size(352, 104)
        Me.GrupoRes.TabIndex = 1
        Me.GrupoRes.TabStop = False
        Me.GrupoRes.Text = "Resultados"
        '
        'EtPorc
        '
        Me.EtPorc.Location = New System.Drawing.Point(240, 64)
        Me.EtPorc.Name = "EtPorc"
        Me.EtPorc.Size = New System.Drawing.Size(96, 24)
        Me.EtPorc.TabIndex = 6
        '
        'EtNombre
        '
        Me.EtNombre.Location = New System.Drawing.Point(16, 64)
        Me.EtNombre.Name = "EtNombre"
        Me.EtNombre.Size = New System.Drawing.Size(88, 24)
        Me.EtNombre.TabIndex = 5
        Me.EtNombre.Text = "Año:"
        '
        'NumPl
        '
        Me.NumPl.Location = New System.Drawing.Point(128, 64)
        Me.NumPl.Name = "NumPl"
        Me.NumPl.Size = New System.Drawing.Size(88, 24)
        Me.NumPl.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(208, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 24)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Año:"
        '
        'EtAño
        '
        Me.EtAño.Location = New System.Drawing.Point(256, 24)
        Me.EtAño.Name = "EtAño"
        Me.EtAño.Size = New System.Drawing.Size(80, 24)
        Me.EtAño.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 24)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Plantas totales:"
        '
        'EtNumTot
        '
        Me.EtNumTot.Location = New System.Drawing.Point(112, 24)
        Me.EtNumTot.Name = "EtNumTot"
        Me.EtNumTot.Size = New System.Drawing.Size(80, 24)
        Me.EtNumTot.TabIndex = 0
        '
        'BtnOperaciones
        '
        Me.BtnOperaciones.Location = New System.Drawing.Point(56, 216)
        Me.BtnOperaciones.Name = "BtnOperaciones"
        Me.BtnOperaciones.Size = New System.Drawing.Size(96, 24)
        Me.BtnOperaciones.TabIndex = 2
        Me.BtnOperaciones.Text = "Button1"
        '
        'BtnDetener
        '
        Me.BtnDetener.Location = New System.Drawing.Point(216, 216)
        Me.BtnDetener.Name = "BtnDetener"
        Me.BtnDetener.Size = New System.Drawing.Size(96, 24)
        Me.BtnDetener.TabIndex = 3
        Me.BtnDetener.Text = "Cerrar"
        '
        'ChkMostrar
        '
        Me.ChkMostrar.Location = New System.Drawing.Point(16, 56)
        Me.ChkMostrar.Name = "ChkMostrar"
        Me.ChkMostrar.Size = New System.Drawing.Size(320, 24)
        Me.ChkMostrar.TabIndex = 2
        Me.ChkMostrar.Text = "Mostrar la representación gráfica"
        '
        'FrmControlSimulacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(368, 246)
        Me.Controls.Add(Me.BtnDetener)
        Me.Controls.Add(Me.BtnOperaciones)
        Me.Controls.Add(Me.GrupoRes)
        Me.Controls.Add(Me.GrupoControl)
        Me.Name = "FrmControlSimulacion"
        Me.Text = "Control de la simulación"
        Me.GrupoControl.ResumeLayout(False)
        Me.GrupoRes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
