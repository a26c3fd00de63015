Partial Class FrmAuxTYN
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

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
    'Puede modificarse utilizando el Diseñador de Windows Forms. 
    'No lo modifique con el editor de código.
    Friend WithEvents BtnSalir As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtNum As System.Windows.Forms.TextBox
    Friend WithEvents CmbTipos As System.Windows.Forms.ComboBox
    Friend WithEvents BtnOper As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.BtnSalir = New System.Windows.Forms.Button
        Me.BtnOper = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.CmbTipos = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TxtNum = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'BtnSalir
        '
        Me.BtnSalir.Location = New System.Drawing.Point(168, 96)
        Me.BtnSalir.Name = "BtnSalir"
        Me.BtnSalir.Size = New System.Drawing.Size(96, 24)
        Me.BtnSalir.TabIndex = 6
        Me.BtnSalir.Text = "Salir"
        '
        'BtnOper
        '
        Me.BtnOper.Location = New System.Drawing.Point(48, 96)
        Me.BtnOper.Name = "BtnOper"
        Me.BtnOper.Size = New System.Drawing.Size(96, 24)
        Me.BtnOper.TabIndex = 5
        Me.BtnOper.Text = "Aceptar"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Especie:"
        '
        'CmbTipos
        '
        Me.CmbTipos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTipos.Location = New System.Drawing.Point(96, 16)
        Me.CmbTipos.Name = "CmbTipos"
        Me.CmbTipos.Size = New System.Drawing.Size(208, 21)
        Me.CmbTipos.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 24)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Número de plantas:"
        '
        'TxtNum
        '
        Me.TxtNum.Location = New System.Drawing.Point(152, 56)
        Me.TxtNum.Name = "TxtNum"
        Me.TxtNum.Size = New System.Drawing.Size(152, 20)
        Me.TxtNum.TabIndex = 12
        Me.TxtNum.Text = ""
        '
        'FrmAuxTYN
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(320, 134)
        Me.Controls.Add(Me.TxtNum)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CmbTipos)
        Me.Controls.Add(Me.BtnSalir)
        Me.Controls.Add(Me.BtnOper)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAuxTYN"
        Me.Text = "Introducción de datos"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
