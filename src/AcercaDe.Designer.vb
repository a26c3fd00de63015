<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class AcercaDe
    Inherits System.Windows.Forms.Form
#Region "Código generado por el Diseñador de Windows Forms "

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents BotonCerrar As System.Windows.Forms.Button
    Friend WithEvents EtVinculo As System.Windows.Forms.LinkLabel
    Public WithEvents LogoGalvilix As System.Windows.Forms.PictureBox
    Friend WithEvents GrupoMarco As System.Windows.Forms.GroupBox
    Public WithEvents EtAutorizacion As System.Windows.Forms.Label
    Public WithEvents EtVersion As System.Windows.Forms.Label
    Public WithEvents EtNombreProg As System.Windows.Forms.Label
    Friend WithEvents EtVinSiveace As System.Windows.Forms.LinkLabel
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Puede modificarse usando el Diseñador de Windows Forms. No lo modifique
    'con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(AcercaDe))
        Me.BotonCerrar = New System.Windows.Forms.Button
        Me.LogoGalvilix = New System.Windows.Forms.PictureBox
        Me.EtVinculo = New System.Windows.Forms.LinkLabel
        Me.GrupoMarco = New System.Windows.Forms.GroupBox
        Me.EtAutorizacion = New System.Windows.Forms.Label
        Me.EtVersion = New System.Windows.Forms.Label
        Me.EtNombreProg = New System.Windows.Forms.Label
        Me.EtVinSiveace = New System.Windows.Forms.LinkLabel
        Me.GrupoMarco.SuspendLayout()
        Me.SuspendLayout()
        '
        'BotonCerrar
        '
        Me.BotonCerrar.BackColor = System.Drawing.SystemColors.Desktop
        Me.BotonCerrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.BotonCerrar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.BotonCerrar.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.BotonCerrar.Location = New System.Drawing.Point(104, 256)
        Me.BotonCerrar.Name = "BotonCerrar"
        Me.BotonCerrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCerrar.Size = New System.Drawing.Size(88, 24)
        Me.BotonCerrar.TabIndex = 0
        Me.BotonCerrar.Text = "&Aceptar"
        '
        'LogoGalvilix
        '
        Me.LogoGalvilix.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogoGalvilix.Image = CType(resources.GetObject("LogoGalvilix.Image"), System.Drawing.Image)
        Me.LogoGalvilix.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LogoGalvilix.Location = New System.Drawing.Point(8, 8)
        Me.LogoGalvilix.Name = "LogoGalvilix"
        Me.LogoGalvilix.Size = New System.Drawing.Size(288, 200)
        Me.LogoGalvilix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoGalvilix.TabIndex = 5
        Me.LogoGalvilix.TabStop = False
        '
        'EtVinculo
        '
        Me.EtVinculo.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EtVinculo.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtVinculo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtVinculo.LinkArea = New System.Windows.Forms.LinkArea(0, 30)
        Me.EtVinculo.LinkColor = System.Drawing.Color.White
        Me.EtVinculo.Location = New System.Drawing.Point(24, 224)
        Me.EtVinculo.Name = "EtVinculo"
        Me.EtVinculo.Size = New System.Drawing.Size(256, 16)
        Me.EtVinculo.TabIndex = 6
        Me.EtVinculo.TabStop = True
        Me.EtVinculo.Text = "© 2005-2006, Plantasoft S.L.L."
        Me.EtVinculo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EtVinculo.VisitedLinkColor = System.Drawing.Color.White
        '
        'GrupoMarco
        '
        Me.GrupoMarco.Controls.Add(Me.EtVinSiveace)
        Me.GrupoMarco.Controls.Add(Me.EtAutorizacion)
        Me.GrupoMarco.Controls.Add(Me.EtVersion)
        Me.GrupoMarco.Controls.Add(Me.EtNombreProg)
        Me.GrupoMarco.Location = New System.Drawing.Point(304, 8)
        Me.GrupoMarco.Name = "GrupoMarco"
        Me.GrupoMarco.Size = New System.Drawing.Size(208, 272)
        Me.GrupoMarco.TabIndex = 7
        Me.GrupoMarco.TabStop = False
        '
        'EtAutorizacion
        '
        Me.EtAutorizacion.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtAutorizacion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtAutorizacion.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.EtAutorizacion.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtAutorizacion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtAutorizacion.Location = New System.Drawing.Point(8, 176)
        Me.EtAutorizacion.Name = "EtAutorizacion"
        Me.EtAutorizacion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtAutorizacion.Size = New System.Drawing.Size(192, 56)
        Me.EtAutorizacion.TabIndex = 6
        Me.EtAutorizacion.Text = "Versión gratuita"
        Me.EtAutorizacion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EtVersion
        '
        Me.EtVersion.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtVersion.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold)
        Me.EtVersion.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtVersion.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtVersion.Location = New System.Drawing.Point(8, 136)
        Me.EtVersion.Name = "EtVersion"
        Me.EtVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtVersion.Size = New System.Drawing.Size(192, 25)
        Me.EtVersion.TabIndex = 5
        Me.EtVersion.Text = "Versión: "
        Me.EtVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'EtNombreProg
        '
        Me.EtNombreProg.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtNombreProg.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtNombreProg.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold)
        Me.EtNombreProg.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtNombreProg.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.EtNombreProg.Location = New System.Drawing.Point(8, 16)
        Me.EtNombreProg.Name = "EtNombreProg"
        Me.EtNombreProg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtNombreProg.Size = New System.Drawing.Size(192, 96)
        Me.EtNombreProg.TabIndex = 4
        Me.EtNombreProg.Text = "Simulación de poblaciones vegetales"
        Me.EtNombreProg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtVinSiveace
        '
        Me.EtVinSiveace.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtVinSiveace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtVinSiveace.LinkColor = System.Drawing.Color.White
        Me.EtVinSiveace.Location = New System.Drawing.Point(8, 240)
        Me.EtVinSiveace.Name = "EtVinSiveace"
        Me.EtVinSiveace.Size = New System.Drawing.Size(192, 24)
        Me.EtVinSiveace.TabIndex = 7
        Me.EtVinSiveace.TabStop = True
        Me.EtVinSiveace.Text = "Página del proyecto"
        Me.EtVinSiveace.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AcercaDe
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(530, 295)
        Me.Controls.Add(Me.GrupoMarco)
        Me.Controls.Add(Me.EtVinculo)
        Me.Controls.Add(Me.BotonCerrar)
        Me.Controls.Add(Me.LogoGalvilix)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(536, 327)
        Me.MinimizeBox = False
        Me.Name = "AcercaDe"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de..."
        Me.GrupoMarco.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
