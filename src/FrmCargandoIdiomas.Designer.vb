<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCargandoIdiomas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents LogoGalvilix As System.Windows.Forms.PictureBox
    Friend WithEvents Tempora As System.Windows.Forms.Timer

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Puede modificarse en el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmCargandoIdiomas))
        Me.LogoGalvilix = New System.Windows.Forms.PictureBox()
        Me.Tempora = New System.Windows.Forms.Timer(Me.components)
        Me.EtCargando = New System.Windows.Forms.Label()
        Me.EtNombre = New System.Windows.Forms.Label()
        Me.EtVersion = New System.Windows.Forms.Label()
        Me.EtElegirId = New System.Windows.Forms.Label()
        Me.CmbIdiomas = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'LogoGalvilix
        '
        Me.LogoGalvilix.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogoGalvilix.Image = CType(resources.GetObject("LogoGalvilix.Image"), System.Drawing.Image)
        Me.LogoGalvilix.Location = New System.Drawing.Point(72, 64)
        Me.LogoGalvilix.Name = "LogoGalvilix"
        Me.LogoGalvilix.Size = New System.Drawing.Size(288, 200)
        Me.LogoGalvilix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoGalvilix.TabIndex = 6
        Me.LogoGalvilix.TabStop = False
        '
        'EtCargando
        '
        Me.EtCargando.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtCargando.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtCargando.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EtCargando.Location = New System.Drawing.Point(0, 272)
        Me.EtCargando.Name = "EtCargando"
        Me.EtCargando.Size = New System.Drawing.Size(432, 24)
        Me.EtCargando.TabIndex = 7
        Me.EtCargando.Text = "El programa se está iniciando. Espere unos segundos."
        Me.EtCargando.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtNombre
        '
        Me.EtNombre.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtNombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtNombre.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EtNombre.Location = New System.Drawing.Point(0, 0)
        Me.EtNombre.Name = "EtNombre"
        Me.EtNombre.Size = New System.Drawing.Size(432, 32)
        Me.EtNombre.TabIndex = 8
        Me.EtNombre.Text = "Simulación de poblaciones vegetales"
        Me.EtNombre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtVersion
        '
        Me.EtVersion.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtVersion.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EtVersion.Location = New System.Drawing.Point(0, 32)
        Me.EtVersion.Name = "EtVersion"
        Me.EtVersion.Size = New System.Drawing.Size(432, 24)
        Me.EtVersion.TabIndex = 9
        Me.EtVersion.Text = "Versión: "
        Me.EtVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EtElegirId
        '
        Me.EtElegirId.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtElegirId.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtElegirId.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.EtElegirId.Location = New System.Drawing.Point(0, 296)
        Me.EtElegirId.Name = "EtElegirId"
        Me.EtElegirId.Size = New System.Drawing.Size(432, 24)
        Me.EtElegirId.TabIndex = 10
        Me.EtElegirId.Text = "  Elija el idioma en que quiere ejecutar la aplicación:"
        Me.EtElegirId.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbIdiomas
        '
        Me.CmbIdiomas.BackColor = System.Drawing.SystemColors.Desktop
        Me.CmbIdiomas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIdiomas.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.CmbIdiomas.Location = New System.Drawing.Point(288, 296)
        Me.CmbIdiomas.Name = "CmbIdiomas"
        Me.CmbIdiomas.Size = New System.Drawing.Size(136, 21)
        Me.CmbIdiomas.TabIndex = 11
        '
        'FrmCargandoIdiomas
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(432, 322)
        Me.ControlBox = False
        Me.Controls.Add(Me.CmbIdiomas)
        Me.Controls.Add(Me.EtElegirId)
        Me.Controls.Add(Me.EtVersion)
        Me.Controls.Add(Me.EtNombre)
        Me.Controls.Add(Me.EtCargando)
        Me.Controls.Add(Me.LogoGalvilix)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmCargandoIdiomas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EtCargando As System.Windows.Forms.Label
    Friend WithEvents EtNombre As System.Windows.Forms.Label
    Friend WithEvents EtVersion As System.Windows.Forms.Label
    Friend WithEvents EtElegirId As System.Windows.Forms.Label
    Friend WithEvents CmbIdiomas As System.Windows.Forms.ComboBox
End Class
