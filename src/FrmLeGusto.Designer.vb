<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLeGusto
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GrupoMarco As System.Windows.Forms.GroupBox
    Public WithEvents EtNombreProg As System.Windows.Forms.Label

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer
    Public WithEvents BotonCerrar As System.Windows.Forms.Button

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GrupoMarco = New System.Windows.Forms.GroupBox
        Me.EtPatro = New System.Windows.Forms.LinkLabel
        Me.EtNombreProg = New System.Windows.Forms.Label
        Me.BotonCerrar = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.EtRegis = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.EtPagOficial = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.GrupoMarco.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrupoMarco
        '
        Me.GrupoMarco.Controls.Add(Me.EtPatro)
        Me.GrupoMarco.Controls.Add(Me.EtNombreProg)
        Me.GrupoMarco.Location = New System.Drawing.Point(8, 56)
        Me.GrupoMarco.Name = "GrupoMarco"
        Me.GrupoMarco.Size = New System.Drawing.Size(264, 272)
        Me.GrupoMarco.TabIndex = 8
        Me.GrupoMarco.TabStop = False
        '
        'EtPatro
        '
        Me.EtPatro.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtPatro.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtPatro.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtPatro.LinkColor = System.Drawing.Color.White
        Me.EtPatro.Location = New System.Drawing.Point(8, 232)
        Me.EtPatro.Name = "EtPatro"
        Me.EtPatro.Size = New System.Drawing.Size(248, 32)
        Me.EtPatro.TabIndex = 7
        Me.EtPatro.TabStop = True
        Me.EtPatro.Text = "Patrocíneme"
        Me.EtPatro.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EtPatro.VisitedLinkColor = System.Drawing.Color.White
        '
        'EtNombreProg
        '
        Me.EtNombreProg.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtNombreProg.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtNombreProg.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtNombreProg.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtNombreProg.Location = New System.Drawing.Point(8, 16)
        Me.EtNombreProg.Name = "EtNombreProg"
        Me.EtNombreProg.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtNombreProg.Size = New System.Drawing.Size(248, 216)
        Me.EtNombreProg.TabIndex = 4
        Me.EtNombreProg.Text = "Si le ha gustado este programa y es representante de una empresa o un profesional" & _
            " independiente, quizá a sus clientes también les gustaría tenerlo. En ese caso, p" & _
            "atrocínelo y podrá usarlo de la misma forma en que lo hace con bolígrafos o calen" & _
            "darios de propaganda. Amplíe información en el vínculo de más abajo."
        '
        'BotonCerrar
        '
        Me.BotonCerrar.BackColor = System.Drawing.SystemColors.Desktop
        Me.BotonCerrar.Cursor = System.Windows.Forms.Cursors.Default
        Me.BotonCerrar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BotonCerrar.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.BotonCerrar.Location = New System.Drawing.Point(232, 336)
        Me.BotonCerrar.Name = "BotonCerrar"
        Me.BotonCerrar.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BotonCerrar.Size = New System.Drawing.Size(88, 24)
        Me.BotonCerrar.TabIndex = 9
        Me.BotonCerrar.Text = "&Aceptar"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.EtRegis)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(280, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 272)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'EtRegis
        '
        Me.EtRegis.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtRegis.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtRegis.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtRegis.LinkColor = System.Drawing.Color.White
        Me.EtRegis.Location = New System.Drawing.Point(8, 232)
        Me.EtRegis.Name = "EtRegis"
        Me.EtRegis.Size = New System.Drawing.Size(248, 32)
        Me.EtRegis.TabIndex = 8
        Me.EtRegis.TabStop = True
        Me.EtRegis.Text = "Registrar el programa"
        Me.EtRegis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EtRegis.VisitedLinkColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(248, 216)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Si es un partícular, le ha gustado este programa y desea que versiones futuras ve" & _
            "an la luz, plantéese la posibilidad de registrarlo. Recibirá una versión con más " & _
            "prestaciones y nos permitirá seguir dedicándole tiempo a este programa. La cuota " & _
            "de registro es económica y tiene validez para versiones futuras. ¿Qué más se pue" & _
            "de pedir? "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.EtPagOficial)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(536, 56)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        '
        'EtPagOficial
        '
        Me.EtPagOficial.BackColor = System.Drawing.SystemColors.Desktop
        Me.EtPagOficial.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtPagOficial.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.EtPagOficial.LinkColor = System.Drawing.Color.White
        Me.EtPagOficial.Location = New System.Drawing.Point(272, 16)
        Me.EtPagOficial.Name = "EtPagOficial"
        Me.EtPagOficial.Size = New System.Drawing.Size(256, 32)
        Me.EtPagOficial.TabIndex = 8
        Me.EtPagOficial.TabStop = True
        Me.EtPagOficial.Text = "Proyecto SIVEACE en Internet"
        Me.EtPagOficial.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.EtPagOficial.VisitedLinkColor = System.Drawing.Color.White
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Desktop
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(264, 32)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Página oficial del proyecto:"
        '
        'FrmLeGusto
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(554, 368)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BotonCerrar)
        Me.Controls.Add(Me.GrupoMarco)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLeGusto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "¿Le ha gustado este programa?"
        Me.GrupoMarco.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents EtPatro As System.Windows.Forms.LinkLabel
    Friend WithEvents EtRegis As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents EtPagOficial As System.Windows.Forms.LinkLabel
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
