<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSimulacion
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

    Friend WithEvents Terreno As System.Windows.Forms.PictureBox
    Friend WithEvents Tempor As System.Windows.Forms.Timer
    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Terreno = New System.Windows.Forms.PictureBox
        Me.Tempor = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Terreno
        '
        Me.Terreno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Terreno.Location = New System.Drawing.Point(8, 8)
        Me.Terreno.Name = "Terreno"
        Me.Terreno.Size = New System.Drawing.Size(520, 344)
        Me.Terreno.TabIndex = 0
        Me.Terreno.TabStop = False
        '
        'FrmSimulacion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(536, 358)
        Me.Controls.Add(Me.Terreno)
        Me.Name = "FrmSimulacion"
        Me.Text = "Representación gráfica"
        Me.ResumeLayout(False)

    End Sub

End Class
