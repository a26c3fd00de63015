<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGenNumAl
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CmbNomGen As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Tit1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents V1 As System.Windows.Forms.Label
    Friend WithEvents V5 As System.Windows.Forms.Label
    Friend WithEvents V2 As System.Windows.Forms.Label
    Friend WithEvents V3 As System.Windows.Forms.Label
    Friend WithEvents V4 As System.Windows.Forms.Label
    Friend WithEvents V6 As System.Windows.Forms.Label
    Friend WithEvents V7 As System.Windows.Forms.Label
    Friend WithEvents V8 As System.Windows.Forms.Label
    Friend WithEvents V9 As System.Windows.Forms.Label
    Friend WithEvents V10 As System.Windows.Forms.Label
    Friend WithEvents Vez1 As System.Windows.Forms.Label
    Friend WithEvents Vez5 As System.Windows.Forms.Label
    Friend WithEvents Vez2 As System.Windows.Forms.Label
    Friend WithEvents Vez3 As System.Windows.Forms.Label
    Friend WithEvents Vez4 As System.Windows.Forms.Label
    Friend WithEvents Vez6 As System.Windows.Forms.Label
    Friend WithEvents Vez7 As System.Windows.Forms.Label
    Friend WithEvents Vez8 As System.Windows.Forms.Label
    Friend WithEvents Vez9 As System.Windows.Forms.Label
    Friend WithEvents Vez10 As System.Windows.Forms.Label
    Friend WithEvents Por1 As System.Windows.Forms.Label
    Friend WithEvents Por5 As System.Windows.Forms.Label
    Friend WithEvents Por2 As System.Windows.Forms.Label
    Friend WithEvents Por3 As System.Windows.Forms.Label
    Friend WithEvents Por4 As System.Windows.Forms.Label
    Friend WithEvents Por6 As System.Windows.Forms.Label
    Friend WithEvents Por7 As System.Windows.Forms.Label
    Friend WithEvents Por8 As System.Windows.Forms.Label
    Friend WithEvents Por9 As System.Windows.Forms.Label
    Friend WithEvents Por10 As System.Windows.Forms.Label
    Friend WithEvents TxtNumTir As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents BtnEjecutar As System.Windows.Forms.Button
    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmbNomGen = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Por10 = New System.Windows.Forms.Label
        Me.Vez10 = New System.Windows.Forms.Label
        Me.V10 = New System.Windows.Forms.Label
        Me.Por9 = New System.Windows.Forms.Label
        Me.Vez9 = New System.Windows.Forms.Label
        Me.V9 = New System.Windows.Forms.Label
        Me.Por8 = New System.Windows.Forms.Label
        Me.Vez8 = New System.Windows.Forms.Label
        Me.V8 = New System.Windows.Forms.Label
        Me.Por7 = New System.Windows.Forms.Label
        Me.Vez7 = New System.Windows.Forms.Label
        Me.V7 = New System.Windows.Forms.Label
        Me.Por6 = New System.Windows.Forms.Label
        Me.Vez6 = New System.Windows.Forms.Label
        Me.V6 = New System.Windows.Forms.Label
        Me.Por4 = New System.Windows.Forms.Label
        Me.Vez4 = New System.Windows.Forms.Label
        Me.V4 = New System.Windows.Forms.Label
        Me.Por3 = New System.Windows.Forms.Label
        Me.Vez3 = New System.Windows.Forms.Label
        Me.V3 = New System.Windows.Forms.Label
        Me.Por2 = New System.Windows.Forms.Label
        Me.Vez2 = New System.Windows.Forms.Label
        Me.V2 = New System.Windows.Forms.Label
        Me.Por5 = New System.Windows.Forms.Label
        Me.Vez5 = New System.Windows.Forms.Label
        Me.V5 = New System.Windows.Forms.Label
        Me.Por1 = New System.Windows.Forms.Label
        Me.Vez1 = New System.Windows.Forms.Label
        Me.V1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Tit1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.TxtNumTir = New System.Windows.Forms.TextBox
        Me.BtnEjecutar = New System.Windows.Forms.Button
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CmbNomGen)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(560, 40)
        Me.Panel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Generador usado:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CmbNomGen
        '
        Me.CmbNomGen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbNomGen.Location = New System.Drawing.Point(120, 8)
        Me.CmbNomGen.Name = "CmbNomGen"
        Me.CmbNomGen.Size = New System.Drawing.Size(432, 21)
        Me.CmbNomGen.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Por10)
        Me.Panel2.Controls.Add(Me.Vez10)
        Me.Panel2.Controls.Add(Me.V10)
        Me.Panel2.Controls.Add(Me.Por9)
        Me.Panel2.Controls.Add(Me.Vez9)
        Me.Panel2.Controls.Add(Me.V9)
        Me.Panel2.Controls.Add(Me.Por8)
        Me.Panel2.Controls.Add(Me.Vez8)
        Me.Panel2.Controls.Add(Me.V8)
        Me.Panel2.Controls.Add(Me.Por7)
        Me.Panel2.Controls.Add(Me.Vez7)
        Me.Panel2.Controls.Add(Me.V7)
        Me.Panel2.Controls.Add(Me.Por6)
        Me.Panel2.Controls.Add(Me.Vez6)
        Me.Panel2.Controls.Add(Me.V6)
        Me.Panel2.Controls.Add(Me.Por4)
        Me.Panel2.Controls.Add(Me.Vez4)
        Me.Panel2.Controls.Add(Me.V4)
        Me.Panel2.Controls.Add(Me.Por3)
        Me.Panel2.Controls.Add(Me.Vez3)
        Me.Panel2.Controls.Add(Me.V3)
        Me.Panel2.Controls.Add(Me.Por2)
        Me.Panel2.Controls.Add(Me.Vez2)
        Me.Panel2.Controls.Add(Me.V2)
        Me.Panel2.Controls.Add(Me.Por5)
        Me.Panel2.Controls.Add(Me.Vez5)
        Me.Panel2.Controls.Add(Me.V5)
        Me.Panel2.Controls.Add(Me.Por1)
        Me.Panel2.Controls.Add(Me.Vez1)
        Me.Panel2.Controls.Add(Me.V1)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Tit1)
        Me.Panel2.Location = New System.Drawing.Point(8, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(328, 272)
        Me.Panel2.TabIndex = 1
        '
        'Por10
        '
        Me.Por10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por10.Location = New System.Drawing.Point(232, 248)
        Me.Por10.Name = "Por10"
        Me.Por10.Size = New System.Drawing.Size(89, 16)
        Me.Por10.TabIndex = 32
        Me.Por10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez10
        '
        Me.Vez10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez10.Location = New System.Drawing.Point(80, 248)
        Me.Vez10.Name = "Vez10"
        Me.Vez10.Size = New System.Drawing.Size(144, 16)
        Me.Vez10.TabIndex = 31
        Me.Vez10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V10
        '
        Me.V10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V10.Location = New System.Drawing.Point(8, 248)
        Me.V10.Name = "V10"
        Me.V10.Size = New System.Drawing.Size(56, 16)
        Me.V10.TabIndex = 30
        Me.V10.Text = "10"
        Me.V10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por9
        '
        Me.Por9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por9.Location = New System.Drawing.Point(232, 224)
        Me.Por9.Name = "Por9"
        Me.Por9.Size = New System.Drawing.Size(89, 16)
        Me.Por9.TabIndex = 29
        Me.Por9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez9
        '
        Me.Vez9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez9.Location = New System.Drawing.Point(80, 224)
        Me.Vez9.Name = "Vez9"
        Me.Vez9.Size = New System.Drawing.Size(144, 16)
        Me.Vez9.TabIndex = 28
        Me.Vez9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V9
        '
        Me.V9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V9.Location = New System.Drawing.Point(8, 224)
        Me.V9.Name = "V9"
        Me.V9.Size = New System.Drawing.Size(56, 16)
        Me.V9.TabIndex = 27
        Me.V9.Text = "9"
        Me.V9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por8
        '
        Me.Por8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por8.Location = New System.Drawing.Point(232, 200)
        Me.Por8.Name = "Por8"
        Me.Por8.Size = New System.Drawing.Size(89, 16)
        Me.Por8.TabIndex = 26
        Me.Por8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez8
        '
        Me.Vez8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez8.Location = New System.Drawing.Point(80, 200)
        Me.Vez8.Name = "Vez8"
        Me.Vez8.Size = New System.Drawing.Size(144, 16)
        Me.Vez8.TabIndex = 25
        Me.Vez8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V8
        '
        Me.V8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V8.Location = New System.Drawing.Point(8, 200)
        Me.V8.Name = "V8"
        Me.V8.Size = New System.Drawing.Size(56, 16)
        Me.V8.TabIndex = 24
        Me.V8.Text = "8"
        Me.V8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por7
        '
        Me.Por7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por7.Location = New System.Drawing.Point(232, 176)
        Me.Por7.Name = "Por7"
        Me.Por7.Size = New System.Drawing.Size(89, 16)
        Me.Por7.TabIndex = 23
        Me.Por7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez7
        '
        Me.Vez7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez7.Location = New System.Drawing.Point(80, 176)
        Me.Vez7.Name = "Vez7"
        Me.Vez7.Size = New System.Drawing.Size(144, 16)
        Me.Vez7.TabIndex = 22
        Me.Vez7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V7
        '
        Me.V7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V7.Location = New System.Drawing.Point(8, 176)
        Me.V7.Name = "V7"
        Me.V7.Size = New System.Drawing.Size(56, 16)
        Me.V7.TabIndex = 21
        Me.V7.Text = "7"
        Me.V7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por6
        '
        Me.Por6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por6.Location = New System.Drawing.Point(232, 152)
        Me.Por6.Name = "Por6"
        Me.Por6.Size = New System.Drawing.Size(89, 16)
        Me.Por6.TabIndex = 20
        Me.Por6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez6
        '
        Me.Vez6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez6.Location = New System.Drawing.Point(80, 152)
        Me.Vez6.Name = "Vez6"
        Me.Vez6.Size = New System.Drawing.Size(144, 16)
        Me.Vez6.TabIndex = 19
        Me.Vez6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V6
        '
        Me.V6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V6.Location = New System.Drawing.Point(8, 152)
        Me.V6.Name = "V6"
        Me.V6.Size = New System.Drawing.Size(56, 16)
        Me.V6.TabIndex = 18
        Me.V6.Text = "6"
        Me.V6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por4
        '
        Me.Por4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por4.Location = New System.Drawing.Point(232, 104)
        Me.Por4.Name = "Por4"
        Me.Por4.Size = New System.Drawing.Size(89, 16)
        Me.Por4.TabIndex = 17
        Me.Por4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez4
        '
        Me.Vez4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez4.Location = New System.Drawing.Point(80, 104)
        Me.Vez4.Name = "Vez4"
        Me.Vez4.Size = New System.Drawing.Size(144, 16)
        Me.Vez4.TabIndex = 16
        Me.Vez4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V4
        '
        Me.V4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V4.Location = New System.Drawing.Point(8, 104)
        Me.V4.Name = "V4"
        Me.V4.Size = New System.Drawing.Size(56, 16)
        Me.V4.TabIndex = 15
        Me.V4.Text = "4"
        Me.V4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por3
        '
        Me.Por3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por3.Location = New System.Drawing.Point(232, 80)
        Me.Por3.Name = "Por3"
        Me.Por3.Size = New System.Drawing.Size(89, 16)
        Me.Por3.TabIndex = 14
        Me.Por3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez3
        '
        Me.Vez3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez3.Location = New System.Drawing.Point(80, 80)
        Me.Vez3.Name = "Vez3"
        Me.Vez3.Size = New System.Drawing.Size(144, 16)
        Me.Vez3.TabIndex = 13
        Me.Vez3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V3
        '
        Me.V3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V3.Location = New System.Drawing.Point(8, 80)
        Me.V3.Name = "V3"
        Me.V3.Size = New System.Drawing.Size(56, 16)
        Me.V3.TabIndex = 12
        Me.V3.Text = "3"
        Me.V3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por2
        '
        Me.Por2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por2.Location = New System.Drawing.Point(232, 56)
        Me.Por2.Name = "Por2"
        Me.Por2.Size = New System.Drawing.Size(89, 16)
        Me.Por2.TabIndex = 11
        Me.Por2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez2
        '
        Me.Vez2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez2.Location = New System.Drawing.Point(80, 56)
        Me.Vez2.Name = "Vez2"
        Me.Vez2.Size = New System.Drawing.Size(144, 16)
        Me.Vez2.TabIndex = 10
        Me.Vez2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V2
        '
        Me.V2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V2.Location = New System.Drawing.Point(8, 56)
        Me.V2.Name = "V2"
        Me.V2.Size = New System.Drawing.Size(56, 16)
        Me.V2.TabIndex = 2
        Me.V2.Text = "2"
        Me.V2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por5
        '
        Me.Por5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por5.Location = New System.Drawing.Point(232, 128)
        Me.Por5.Name = "Por5"
        Me.Por5.Size = New System.Drawing.Size(89, 16)
        Me.Por5.TabIndex = 8
        Me.Por5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez5
        '
        Me.Vez5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez5.Location = New System.Drawing.Point(80, 128)
        Me.Vez5.Name = "Vez5"
        Me.Vez5.Size = New System.Drawing.Size(144, 16)
        Me.Vez5.TabIndex = 7
        Me.Vez5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V5
        '
        Me.V5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V5.Location = New System.Drawing.Point(8, 128)
        Me.V5.Name = "V5"
        Me.V5.Size = New System.Drawing.Size(56, 16)
        Me.V5.TabIndex = 6
        Me.V5.Text = "5"
        Me.V5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Por1
        '
        Me.Por1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Por1.Location = New System.Drawing.Point(232, 32)
        Me.Por1.Name = "Por1"
        Me.Por1.Size = New System.Drawing.Size(89, 16)
        Me.Por1.TabIndex = 5
        Me.Por1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Vez1
        '
        Me.Vez1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vez1.Location = New System.Drawing.Point(80, 32)
        Me.Vez1.Name = "Vez1"
        Me.Vez1.Size = New System.Drawing.Size(144, 16)
        Me.Vez1.TabIndex = 4
        Me.Vez1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'V1
        '
        Me.V1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.V1.Location = New System.Drawing.Point(8, 32)
        Me.V1.Name = "V1"
        Me.V1.Size = New System.Drawing.Size(56, 16)
        Me.V1.TabIndex = 1
        Me.V1.Text = "1"
        Me.V1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(232, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "% apariciones"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(80, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Veces que ha aparecido"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Tit1
        '
        Me.Tit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tit1.Location = New System.Drawing.Point(8, 8)
        Me.Tit1.Name = "Tit1"
        Me.Tit1.Size = New System.Drawing.Size(56, 16)
        Me.Tit1.TabIndex = 0
        Me.Tit1.Text = "Valor"
        Me.Tit1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(352, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(216, 152)
        Me.Panel3.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 136)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Este formulario le permite realizar una prueba del generador de números aleatorio" & _
            "s utilizado."
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.TxtNumTir)
        Me.Panel4.Controls.Add(Me.BtnEjecutar)
        Me.Panel4.Location = New System.Drawing.Point(352, 216)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(216, 88)
        Me.Panel4.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Número de tiradas"
        '
        'TxtNumTir
        '
        Me.TxtNumTir.Location = New System.Drawing.Point(8, 32)
        Me.TxtNumTir.Name = "TxtNumTir"
        Me.TxtNumTir.Size = New System.Drawing.Size(200, 20)
        Me.TxtNumTir.TabIndex = 6
        Me.TxtNumTir.Text = ""
        '
        'BtnEjecutar
        '
        Me.BtnEjecutar.Location = New System.Drawing.Point(48, 56)
        Me.BtnEjecutar.Name = "BtnEjecutar"
        Me.BtnEjecutar.Size = New System.Drawing.Size(120, 24)
        Me.BtnEjecutar.TabIndex = 5
        Me.BtnEjecutar.Text = "Ejecutar prueba"
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(416, 312)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(88, 24)
        Me.BtnSalir.TabIndex = 4
        Me.BtnSalir.Text = "Salir"
        '
        'FrmGenNumAl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(576, 342)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmGenNumAl"
        Me.Text = "Comprobación del generador de números aleatorios"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
