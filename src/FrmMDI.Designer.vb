Partial Class FrmMDI
    Inherits System.Windows.Forms.Form

#Region " Código generado por el Diseñador de Windows Forms "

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

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents MnuPrin As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArch1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArch2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConf1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuConf2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEje1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEje2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAyu1 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAyu2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArch5 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArch3 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArch4 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAyu4 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuAyu3 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuEjeLin1 As System.Windows.Forms.MenuItem
    Friend WithEvents DialGuardar As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BarraEstado As System.Windows.Forms.StatusBar
    Friend WithEvents MnuArchLin2 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuArchLin1 As System.Windows.Forms.MenuItem
    Friend WithEvents DialCargar As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Ayuda As System.Windows.Forms.HelpProvider
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MnuHerr1 As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MnuPrin = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MnuArch1 = New System.Windows.Forms.MenuItem
        Me.MnuArch2 = New System.Windows.Forms.MenuItem
        Me.MnuArchLin1 = New System.Windows.Forms.MenuItem
        Me.MnuArch3 = New System.Windows.Forms.MenuItem
        Me.MnuArch4 = New System.Windows.Forms.MenuItem
        Me.MnuArchLin2 = New System.Windows.Forms.MenuItem
        Me.MnuArch5 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MnuConf1 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MnuConf2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MnuEje1 = New System.Windows.Forms.MenuItem
        Me.MnuEjeLin1 = New System.Windows.Forms.MenuItem
        Me.MnuEje2 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MnuHerr1 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MnuAyu1 = New System.Windows.Forms.MenuItem
        Me.MnuAyu2 = New System.Windows.Forms.MenuItem
        Me.MnuAyu3 = New System.Windows.Forms.MenuItem
        Me.MenuItem15 = New System.Windows.Forms.MenuItem
        Me.MnuAyu4 = New System.Windows.Forms.MenuItem
        Me.DialGuardar = New System.Windows.Forms.SaveFileDialog
        Me.BarraEstado = New System.Windows.Forms.StatusBar
        Me.DialCargar = New System.Windows.Forms.OpenFileDialog
        Me.Ayuda = New System.Windows.Forms.HelpProvider
        Me.SuspendLayout()
        '
        'MnuPrin
        '
        Me.MnuPrin.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem5, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuArch1, Me.MnuArch2, Me.MnuArchLin1, Me.MnuArch3, Me.MnuArch4, Me.MnuArchLin2, Me.MnuArch5})
        Me.MenuItem1.Text = "Archivo"
        '
        'MnuArch1
        '
        Me.MnuArch1.Index = 0
        Me.MnuArch1.Text = "Cargar simulación guardada"
        '
        'MnuArch2
        '
        Me.MnuArch2.Index = 1
        Me.MnuArch2.Text = "Guardar simulación"
        '
        'MnuArchLin1
        '
        Me.MnuArchLin1.Index = 2
        Me.MnuArchLin1.Text = "-"
        '
        'MnuArch3
        '
        Me.MnuArch3.Index = 3
        Me.MnuArch3.Text = "Importar especies"
        '
        'MnuArch4
        '
        Me.MnuArch4.Index = 4
        Me.MnuArch4.Text = "Guardar especies"
        '
        'MnuArchLin2
        '
        Me.MnuArchLin2.Index = 5
        Me.MnuArchLin2.Text = "-"
        '
        'MnuArch5
        '
        Me.MnuArch5.Index = 6
        Me.MnuArch5.Text = "Salir"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuConf1, Me.MenuItem6, Me.MnuConf2})
        Me.MenuItem2.Text = "Configurar"
        '
        'MnuConf1
        '
        Me.MnuConf1.Index = 0
        Me.MnuConf1.Text = "Configurar datos generales simulación"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MnuConf2
        '
        Me.MnuConf2.Index = 2
        Me.MnuConf2.Text = "Plantas iniciales"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuEje1, Me.MnuEjeLin1, Me.MnuEje2})
        Me.MenuItem3.Text = "Ejecución"
        '
        'MnuEje1
        '
        Me.MnuEje1.Index = 0
        Me.MnuEje1.Text = "Iniciar"
        '
        'MnuEjeLin1
        '
        Me.MnuEjeLin1.Index = 1
        Me.MnuEjeLin1.Text = "-"
        '
        'MnuEje2
        '
        Me.MnuEje2.Index = 2
        Me.MnuEje2.Text = "Definir ruta archivo de registro"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 3
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuHerr1})
        Me.MenuItem5.Text = "Herramientas"
        '
        'MnuHerr1
        '
        Me.MnuHerr1.Index = 0
        Me.MnuHerr1.Text = "Generador números aleatorios"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 4
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuAyu1, Me.MnuAyu2, Me.MnuAyu3, Me.MenuItem15, Me.MnuAyu4})
        Me.MenuItem4.Text = "Ayuda"
        '
        'MnuAyu1
        '
        Me.MnuAyu1.Index = 0
        Me.MnuAyu1.Text = "Ayuda"
        '
        'MnuAyu2
        '
        Me.MnuAyu2.Index = 1
        Me.MnuAyu2.Text = "Índice"
        '
        'MnuAyu3
        '
        Me.MnuAyu3.Index = 2
        Me.MnuAyu3.Text = "¿Le gusta este programa?"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 3
        Me.MenuItem15.Text = "-"
        '
        'MnuAyu4
        '
        Me.MnuAyu4.Index = 4
        Me.MnuAyu4.Text = "Acerca de..."
        '
        'BarraEstado
        '
        Me.BarraEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraEstado.Location = New System.Drawing.Point(0, 342)
        Me.BarraEstado.Name = "BarraEstado"
        Me.BarraEstado.Size = New System.Drawing.Size(712, 16)
        Me.BarraEstado.TabIndex = 1
        '
        'FrmMDI
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(712, 358)
        Me.Controls.Add(Me.BarraEstado)
        Me.IsMdiContainer = True
        Me.Menu = Me.MnuPrin
        Me.Name = "FrmMDI"
        Me.Text = "Simulación de poblaciones de plantas"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
